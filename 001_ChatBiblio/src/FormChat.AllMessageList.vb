' Rebuilds the general chat view of the form from the OpenStreamMessags table in MySQL.
' ReadAllMsgList refreshes the online list, optionally asks the server for the highest MessNum,
' then loads the latest rows and renders them into TxtBoxAllDialogSrteam, showing only the fields
' whose display checkboxes are ticked. It shares form-level state with the rest of the class:
' MsgAllNewId and SeeMsgKolvo set the fetch window, MsgAllOldId and MsgPrvOldId are persisted to
' slf04.slf, and ReadAllListOneChek, SettingGo and vAudioPlay decide which follow-up steps run.
' Each stage writes a line to the log file at LogFilePth, and a failed query closes SqlConnect so
' the next fill can reopen it.
#Region " Imports "
Imports System.IO
Imports MySql.Data.MySqlClient
#End Region

Partial Public Class FormChat
    Inherits Form

    ''' <summary>
    ''' Runs on the UI thread, and its Application.DoEvents calls let pending window messages run
    ''' while it works. On success the general chat text box is fully replaced rather than appended
    ''' to. On a read failure an error notice is appended and the old text stays.
    ''' </summary>
    Private Sub ReadAllMsgList()  ' Запрос общего потока сообщений
        'READING FROM MAIN STREAM

        ' Проверка тех кто в онлайне.
        WhoIsOnLine()
        ' The top message number is re-read from the server only when this flag is True. Otherwise
        ' the window below is computed from whatever MsgAllNewId already holds.
        If ReadAllListOneChek = True Then
            ' Each log write opens the file in append mode with UTF-8 and closes it at End Using,
            ' so the line is on disk before the query starts.
            Using LogFileErr2 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileErr2.WriteLine(TimeString & "  Выполняем первичную попытку выяснить номер последней записи в таблице общего чата...")
            End Using
            ' MAX over MessNum gives the newest message number, which anchors the range of rows
            ' fetched further down.
            Dim cmd3 As New MySqlCommand("SELECT MAX(`MessNum`) FROM `OpenStreamMessags`", SqlConnect)
            Dim msgl3 As New MySqlDataAdapter(cmd3)
            Dim dialogtablAllNumb As New DataTable
            Try
                ' Fill opens SqlConnect itself if it is closed and restores its prior state
                ' afterwards, as ADO.NET data adapters do.
                msgl3.Fill(dialogtablAllNumb)
                ' The row count check keeps Rows(0) from being indexed when nothing comes back. In
                ' that case the window is based on zero.
                If dialogtablAllNumb.Rows.Count > 0 Then
                    MsgAllNewId = dialogtablAllNumb.Rows(0).ItemArray(0)
                Else
                    MsgAllNewId = 0
                End If
                Using LogFileErr2 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileErr2.WriteLine(TimeString & "  Успешно.")
                End Using
            Catch
                ' On failure MsgAllNewId keeps its previous value. The connection is closed only
                ' if it is open, so the next Fill starts from a closed connection and reopens it.
                If SqlConnect.State = ConnectionState.Open Then
                    SqlConnect.Close()
                End If
                Using LogFileErr3 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileErr3.WriteLine(TimeString & "  Не удалось выяснить номер последней записи в таблице общего чата. Будут отображены все уведомления." & vbNewLine)
                End Using
            End Try
            ' These disposals run whether the query succeeded or not, because the Catch does not
            ' leave the method.
            cmd3.Dispose()
            msgl3.Dispose()
            dialogtablAllNumb.Clear()
            dialogtablAllNumb.Dispose()
        End If

        Using LogFileErr2 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            LogFileErr2.WriteLine(TimeString & "  Выполняем попытку чтения записей в таблице общего чата...")
        End Using
        ' Fetches rows whose MessNum is at least MsgAllNewId - SeeMsgKolvo + 1. For example,
        ' MsgAllNewId = 120 and SeeMsgKolvo = 50 give MessNum >= 71: numbers 71 to 120, plus any
        ' rows added since MAX was read. The bound is concatenated into the SQL text as a number.
        ' No ORDER BY is given, so rows come in whatever order the server returns.
        Dim cmd As New MySqlCommand("SELECT * FROM `OpenStreamMessags` WHERE `OpenStreamMessags`.`MessNum`>=" & MsgAllNewId - SeeMsgKolvo + 1, SqlConnect)
        Dim msgl As New MySqlDataAdapter(cmd)
        Dim dialogtabl As New DataTable
        Try
            msgl.Fill(dialogtabl)
            Using LogFileErr2 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileErr2.WriteLine(TimeString & "  Успешно.")
            End Using
        Catch
            ' Same recovery as the first query: only an open connection is closed, so the next
            ' call's Fill can reopen it.
            If SqlConnect.State = ConnectionState.Open Then
                SqlConnect.Close()
            End If
            Using LogFileErr3 As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileErr3.WriteLine(TimeString & "  Не удалось выполнить чтение записей в таблице общего чата...")
            End Using
            ' The notice is appended to the existing text, so previously rendered messages stay
            ' visible. The caret is then moved to the end so the notice scrolls into view.
            TxtBoxAllDialogSrteam.Text = TxtBoxAllDialogSrteam.Text & vbNewLine & vbNewLine & "Ошибка подключения к серверу системы сообщений." & vbNewLine & "Попытка повторного соединения." & vbNewLine & vbNewLine
            StringLen = TxtBoxAllDialogSrteam.Text.Length
            TxtBoxAllDialogSrteam.Select(StringLen, 0)
            TxtBoxAllDialogSrteam.ScrollToCaret()
            ' Leaving here skips the settings write, the rendering, the notifications and the
            ' reset of SettingGo. A SettingGo value of True therefore carries over into the next
            ' call.
            Exit Sub
        End Try

        ' When SettingGo is False, the current top number is stored as the last-seen general
        ' message. It is saved together with its private-message counterpart. A True SettingGo
        ' suppresses this save as well as the blink and sound notifications further down.
        If SettingGo = False Then
            MsgAllOldId = MsgAllNewId
            ' The file is opened with append False, so it is rewritten each time and holds exactly
            ' two lines in this order: MsgAllOldId, then MsgPrvOldId. Anything that reads it must
            ' keep that order.
            Using SetWriter As New StreamWriter(SetFilePth & "slf04.slf", False, System.Text.Encoding.UTF8)
                SetWriter.WriteLine(MsgAllOldId)
                SetWriter.WriteLine(MsgPrvOldId)
            End Using
        End If
        Application.DoEvents()
        ' Txt1 accumulates every rendered block, while TxtDataField ends up holding only the last
        ' one. That last block is used later to compute NewMsgAllLenght.
        Dim TxtDataField As String = ""
        Dim Txt1 As String = ""
        Dim Txt3 As String = ""
        Dim Txt5 As String = ""
        Dim Txt4 As String = ""
        Dim Txt2 As String = ""
        Dim Txt0 As String = ""
        Dim DateDataz As New Date
        ' The text box is emptied before rendering and filled once at the end, so it is blank
        ' while rows are being formatted.
        TxtBoxAllDialogSrteam.Text = ""
        DateDataz = Now
        Application.DoEvents()
        ' Each date or time part is padded to two digits by prefixing a zero when its string has
        ' one character. For example, hour 9, minute 5 and second 7 become 09:05:07. A four-digit
        ' year passes unchanged.
        Dim Day123, Month123, Year123, Hour123, Second123, Minute123 As String
        '—Настраиваем показывать ли каждое поле
        If ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then
            ' Branch for all fields shown. Each of the 16 combinations of the four checkboxes has
            ' its own branch. The branches differ only in which of Txt3 (date), Txt5 (time), Txt2
            ' (column 2) and Txt4 (column 1) are filled, while Txt0 (column 3) is always included.
            ' Changing the block layout means editing every branch alike.
            For iii3_2 = 0 To dialogtabl.Rows.Count - 1
                ' After the loop MsgAllOldId holds the number from the last row returned. This
                ' overwrites the in-memory value saved to slf04.slf above, but the file keeps what
                ' was written.
                MsgAllOldId = dialogtabl.Rows(iii3_2).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = dialogtabl.Rows(iii3_2).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2).ItemArray(3) '—читываем сообщение
                ' Column 6 is converted to a Date and moved by SpanMoskva hours before being split
                ' into parts. Every displayed date and time therefore includes that offset.
                DateDataz = dialogtabl.Rows(iii3_2).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                ' Seconds come from the DateTime property while the other parts use the Visual
                ' Basic Day, Month, Year, Hour and Minute functions; both yield the same numbers.
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                ' The date is laid out as DD.MM.YYYY followed by three spaces, and the time ends
                ' with a line break. When both are shown they share one line, and the next field
                ' starts on a new line.
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & vbNewLine
                ' Block layout: two line breaks, a row of asterisks, then date, time, column 2,
                ' column 1 and column 3. Columns 1 and 2 each carry their own trailing line break;
                ' column 3 has none, so the next block's leading breaks separate it.
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then
            ' Date, time, column 1 and column 3; column 2 is left out.
            For iii3_1 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_1).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_1).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_1).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_1).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & vbNewLine
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then
            ' Date and time only, followed on the next line by column 3.
            For iii3_2_1 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_1).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_1).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_1).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & vbNewLine
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then
            ' Date only. Txt5 is empty, so column 3 follows the three spaces after the date on the
            ' same line.
            For iii3_2_2 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_2).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_2).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_2).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then
            ' Only column 3 under the separator; the timestamp column is not read in this branch.
            For iii3_2_3 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_3).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_3).ItemArray(3) '—читываем сообщение
                Txt3 = ""
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then
            ' Date, time, column 2 and column 3; column 1 is left out.
            For iii3_2_4 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_4).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = dialogtabl.Rows(iii3_2_4).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_4).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_4).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & vbNewLine
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then
            ' Date without time. The date's three trailing spaces are followed directly by column
            ' 2 on the same line.
            For iii3_2_5 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_5).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_5).ItemArray(1) & vbNewLine
                Txt2 = dialogtabl.Rows(iii3_2_5).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_5).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_5).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then
            ' Time without date. Here the time ends with three spaces instead of a line break, so
            ' column 2 continues on the same line as the time.
            For iii3_2_6 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_6).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_6).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = dialogtabl.Rows(iii3_2_6).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_6).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_6).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = ""
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & "   "
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then
            ' Time only, followed on the same line by column 3.
            For iii3_2_11 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_11).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_11).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_11).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = ""
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & "   "
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then
            ' Column 1 and column 3 only; no timestamp is read.
            For iii3_2_7 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_7).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_7).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_7).ItemArray(3) '—читываем сообщение
                Txt3 = ""
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then
            ' Column 2 and column 3 only; no timestamp is read.
            For iii3_2_8 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_8).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = dialogtabl.Rows(iii3_2_8).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_8).ItemArray(3) '—читываем сообщение
                Txt3 = ""
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then
            ' Time, column 1 and column 3, with column 1 on the time line.
            For iii3_2_14 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_14).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_14).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_14).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_14).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = ""
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & "   "
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then
            ' Time, column 2 and column 3, with column 2 on the time line.
            For iii3_2_19 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_19).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = dialogtabl.Rows(iii3_2_19).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_19).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_19).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Hour123 = Hour(DateDataz).ToString
                If Len(Hour123) = 1 Then
                    Hour123 = "0" & Hour123
                End If
                Minute123 = Minute(DateDataz).ToString
                If Len(Minute123) = 1 Then
                    Minute123 = "0" & Minute123
                End If
                Second123 = DateDataz.Second.ToString
                If Len(Second123) = 1 Then
                    Second123 = "0" & Second123
                End If
                Txt3 = ""
                Txt5 = Hour123 & ":" & Minute123 & ":" & Second123 & "   "
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then
            ' Date, column 1 and column 3; column 1 starts on the date line after three spaces.
            For iii3_2_9 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_9).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_9).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = ""
                Txt0 = dialogtabl.Rows(iii3_2_9).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_9).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then
            ' Date, column 2 and column 3; column 2 starts on the date line after three spaces.
            For iii3_2_13 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_13).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = ""
                Txt2 = dialogtabl.Rows(iii3_2_13).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_13).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_13).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Day123 = Day(DateDataz).ToString
                If Len(Day123) = 1 Then
                    Day123 = "0" & Day123
                End If
                Month123 = Month(DateDataz).ToString
                If Len(Month123) = 1 Then
                    Month123 = "0" & Month123
                End If
                Year123 = Year(DateDataz).ToString
                If Len(Year123) = 1 Then
                    Year123 = "0" & Year123
                End If
                Txt3 = Day123 & "." & Month123 & "." & Year123 & "   "
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then
            ' Columns 2, 1 and 3 without any date or time text.
            For iii3_2_20 = 0 To dialogtabl.Rows.Count - 1
                MsgAllOldId = dialogtabl.Rows(iii3_2_20).ItemArray(0) 'запоминаем последний считанный номер сообщения общего потока
                Txt4 = dialogtabl.Rows(iii3_2_20).ItemArray(1) & vbNewLine '—читываем сообщение
                Txt2 = dialogtabl.Rows(iii3_2_20).ItemArray(2) & vbNewLine '—читываем сообщение
                Txt0 = dialogtabl.Rows(iii3_2_20).ItemArray(3) '—читываем сообщение
                DateDataz = dialogtabl.Rows(iii3_2_20).ItemArray(6) '—читываем сообщение
                DateDataz = DateDataz.AddHours(SpanMoskva)
                Txt3 = ""
                Txt5 = ""
                TxtDataField = vbNewLine & vbNewLine & "**************************" & vbNewLine & Txt3 & Txt5 & Txt2 & Txt4 & Txt0 'собираем данные в переменную
                Txt1 = Txt1 & TxtDataField 'собираем все сообщения в переменную
            Next
        End If

        ' A single assignment replaces the whole text box. When the query returned no rows, Txt1
        ' is empty and the box ends up blank.
        TxtBoxAllDialogSrteam.Text = Txt1
        Application.DoEvents()
        cmd.Dispose()
        msgl.Dispose()
        dialogtabl.Clear()
        dialogtabl.Dispose()
        '—Если настроено мигать при новом сообщении, то настраиваем таймер мигания на основе его сигнала
        If InboxTrayBlink = True And SettingGo = False Then
            ' Resetting the counter to zero before enabling the timer restarts the blink sequence
            ' from the beginning on every qualifying refresh.
            TimerBlinkCounter = 0
            TimerBlinkIncoming.Enabled = True
        End If

        ' A True vAudioPlay mutes one refresh, because the Else clause clears it so the next call
        ' can play again. The Else also runs when InboxAudioPlay is False or SettingGo is True,
        ' clearing the flag in those cases too.
        If InboxAudioPlay = True And vAudioPlay = False And SettingGo = False Then
            TimerAudioCounter = 0
            TimerBlinkIncoming.Enabled = True
            ' The sound comes from the embedded resource incomin_01. SoundPlayer.Play starts
            ' playback on another thread and returns without waiting.
            Dim snd As New System.Media.SoundPlayer()
            snd.Stream = My.Resources.Resource1.incomin_01
            snd.Play()
            snd.Dispose()
        Else : vAudioPlay = False
        End If

        '—Если программа свернута в трей и это обновление добавляет новое сообщение, то разворачиваем программу
        If Me.WindowState = FormWindowState.Minimized And InboxTrayOpen = True Then
            ' Runs only when the form is minimized and InboxTrayOpen is True; unlike the blink and
            ' sound steps, SettingGo does not block it. Show makes the form visible, the state is
            ' set to Normal, and Activate and Focus bring it forward. WinStat records that it is
            ' now shown.
            Me.Show()
            Me.WindowState = FormWindowState.Normal
            Me.Activate()
            Me.Focus()
            WinStat = True
        End If
        ' The False and True values of ReadAllListOneChek lead to different follow-ups: recording
        ' the new block's size and cycling tabs, or just scrolling to the newest text.
        If ReadAllListOneChek = False Then
            ' The length of the last rendered block minus one. For example, a 40-character block
            ' gives 39, and no rows give -1 since TxtDataField stays empty.
            NewMsgAllLenght = Len(TxtDataField) - 1
            ' Selecting tab 2 and then tab 0 leaves tab 0 selected but makes the control change
            ' selection twice, raising its selection-change event each time.
            TabCtrlMsgSystm.SelectedIndex = 2
            TabCtrlMsgSystm.SelectedIndex = 0
        Else
            ' Moving the caret to the end of the text and scrolling to it keeps the newest message
            ' in view.
            StringLen = TxtBoxAllDialogSrteam.Text.Length
            TxtBoxAllDialogSrteam.Select(StringLen, 0)
            TxtBoxAllDialogSrteam.ScrollToCaret()
        End If

        ' Cleared on every path that reaches this point, so SettingGo affects only one completed
        ' refresh.
        SettingGo = False
    End Sub

End Class
