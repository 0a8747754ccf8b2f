' Reads the newest rows of the PrivateStreamMessags table over the shared SqlConnect connection
' and rebuilds the whole text of TxtBoxPrvDialogSrteam from them. Each row is laid out according
' to the four display checkboxes. When ReadPrvListOneChek is True, the server is first asked for
' the highest MessNum, and that number, with SeeMsgKolvo, sets the lower bound of the message
' query. Every stage appends a line to the log at LogFilePth. When SettingGo is False, the ids are
' saved to slf04.slf and the tray or sound alerts may start. A failed message read reports the
' error in the text box and returns early.
Imports MySql.Data.MySqlClient

Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    '''''''''''' Чтение и отображение сообщений из таблицы личной переписки и других сообщений и операций от системы анализа работы библиотеки
    Private Sub ReadPrvMsgList()

        ' ReadPrvListOneChek is only read here and never changed. When it is True, MsgPrvNewId is
        ' refreshed from the server. Otherwise the value MsgPrvNewId already holds is used as the
        ' top of the window. The same flag later chooses how the box is scrolled.
        If ReadPrvListOneChek = True Then
            '''''' Только при первом проходе производим определение номера самого последнего сообщения Важного уведомления из таблицы
            Using LogStreamWriteRead As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                ' Each log write opens LogFilePth in append mode with UTF-8 and closes it at End
                ' Using, so the file is not held open between entries. TimeString supplies the
                ' current time of day as the line prefix.
                LogStreamWriteRead.WriteLine(TimeString + "  Выполняем первичную попытку выяснить номер последней записи в таблице Важных уведомлений...")
            End Using

            ' MAX yields the highest message number as a single value. The command, adapter and
            ' table made here are disposed after the Try block, whichever way it ends.
            Dim SelctPcmNumbr As New MySqlCommand("SELECT MAX(`MessNum`) FROM `PrivateStreamMessags`", SqlConnect)
            Dim SelctAdapPrmNumbr As New MySqlDataAdapter(SelctPcmNumbr)
            Dim SelctResoltTblPrmNumbr As New DataTable
            Try
                ' DbDataAdapter.Fill opens SqlConnect itself if it is closed and closes it again
                ' afterwards. If the connection was already open, Fill leaves it open.
                SelctAdapPrmNumbr.Fill(SelctResoltTblPrmNumbr)
                ' An aggregate query returns one row even for an empty table, and that row holds
                ' NULL. CInt of that DBNull value raises an exception, so control goes to the
                ' Catch and MsgPrvNewId keeps its previous value.
                If SelctResoltTblPrmNumbr.Rows.Count > 0 Then
                    MsgPrvNewId = CInt(SelctResoltTblPrmNumbr(0)(0))
                Else
                    MsgPrvNewId = 0
                End If
                Using LogStreamWriteRead2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStreamWriteRead2.WriteLine(TimeString + "  Успешно.")
                End Using
            Catch
                ' On any failure the connection is closed if it is open, and the failure is logged
                ' with an extra CRLF that leaves a blank line in the log. MsgPrvNewId is left as
                ' it was, so the message query below still runs with that bound.
                If SqlConnect.State = ConnectionState.Open Then
                    SqlConnect.Close()
                End If
                Using LogStreamWriteReadPrv As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStreamWriteReadPrv.WriteLine(TimeString + "  Не удалось выяснить номер последней записи в таблице Важных уведомлений. Будут отображены все уведомления." + Chr(13) + Chr(10))
                End Using

            End Try

            ' These lines run after both the success path and the failure path, because the Catch
            ' above does not leave the method.
            SelctPcmNumbr.Dispose()
            SelctAdapPrmNumbr.Dispose()
            SelctResoltTblPrmNumbr.Clear()
            SelctResoltTblPrmNumbr.Dispose()

        End If

        ' This log line is written on every call, whether or not the first-pass lookup ran.
        Using LogStreamWriteRead3 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            LogStreamWriteRead3.WriteLine(TimeString + "  Выполняем попытку чтения записей в таблице Важных уведомлений...")
        End Using

        '''''''''' Производим первичное отбражение последних записей в потоке личных уведомлений
        Dim SelctPstMssg As New MySqlCommand("SELECT * FROM `PrivateStreamMessags` WHERE `PrivateStreamMessags`.`MessNum`>=" + CStr(MsgPrvNewId - SeeMsgKolvo + 1), SqlConnect)
        ' The command above selects rows with MessNum >= MsgPrvNewId - SeeMsgKolvo + 1. With
        ' MsgPrvNewId = 120 and SeeMsgKolvo = 20 the bound is 101, giving rows 101 to 120, which
        ' is twenty messages when the numbers have no gaps. There is no ORDER BY, so rows come in
        ' the order the server returns them. All columns are fetched because the loops below read
        ' them by position.
        Dim SelctAdapPstMssg As New MySqlDataAdapter(SelctPstMssg)
        Dim SelctResoltTblPstMssg As New DataTable
        Try
            ' A failure here is handled by the Catch below, which ends the call before any of the
            ' box text is rebuilt.
            SelctAdapPstMssg.Fill(SelctResoltTblPstMssg)
            Using LogStreamWriteRead4 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStreamWriteRead4.WriteLine(TimeString + "  Успешно.")
            End Using
        Catch
            ' If the read fails, the connection is closed when open and the failure is logged. An
            ' error notice framed by blank lines is then appended to the existing box text.
            If SqlConnect.State = ConnectionState.Open Then
                SqlConnect.Close()
            End If
            Using LogStreamWriteReadPrv2 As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStreamWriteReadPrv2.WriteLine(TimeString + "  Не удалось выполнить чтение записей в таблице Важных уведомлений...")
            End Using
            TxtBoxPrvDialogSrteam.Text = TxtBoxPrvDialogSrteam.Text + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Ошибка подключения к серверу системы сообщений." + Chr(13) + Chr(10) + "Попытка повторного соединения." + Chr(13) + Chr(10) + Chr(13) + Chr(10)
            ' The caret is moved to the end of the text and scrolled into view so the error notice
            ' is visible. The method then returns at once. This skips the id save, the alerts and
            ' the reset of SettingGo at the end.
            StringLen = TxtBoxPrvDialogSrteam.Text.Length
            TxtBoxPrvDialogSrteam.Select(StringLen, 0)
            TxtBoxPrvDialogSrteam.ScrollToCaret()
            Exit Sub
        End Try

        ' MsgPrvOldId is set from MsgPrvNewId before the loops reassign it, so the file holds the
        ' top of the window, not the number of the last displayed row. MsgAllOldId and MsgPrvOldId
        ' are written one per line, in that order. The append flag is False, so the file's
        ' previous content is replaced.
        If SettingGo = False Then

            MsgPrvOldId = MsgPrvNewId
            Using StreamWrts21 As New System.IO.StreamWriter(SetFilePth + "slf04.slf", False, System.Text.Encoding.UTF8)
                StreamWrts21.WriteLine(MsgAllOldId)
                StreamWrts21.WriteLine(MsgPrvOldId)
            End Using

        End If

        ' DoEvents lets the form handle pending window messages after the database and file work,
        ' because this method runs on the thread that owns the form's controls.
        Application.DoEvents()

#Region "Отображение важных уведомлений"
        '''' ЗДЕСЬ ОТОБРАЖАЕМ ЛЮБОЕ СООБЩЕНИЕ ИЗ ПЕРЕПИССКИ
        Dim StringPubl As String = ""
        ' StringPubl6 gathers all formatted entries, and StringPubl is one assembled entry. The
        ' other strings hold one row's parts: StringPubl7 the date, StringPubl2 the time,
        ' StringPubl4 column 2, StringPubl3 column 1, and StringPubl5 the column 3 text.
        Dim StringPubl6 As String = ""
        Dim StringPubl7 As String = ""
        Dim StringPubl2 As String = ""
        Dim StringPubl3 As String = ""
        Dim StringPubl4 As String = ""
        Dim StringPubl5 As String = ""
        ' The date and time parts are filled per row from column 6, and each is padded to two
        ' digits where needed.
        Dim TimeDay As String
        Dim TimeMounth As String
        Dim TimeYear As String
        Dim TimeHour As String
        Dim TimeMinute As String
        Dim TimeSecond As String

        Dim TimeNowMsg As Date

        ' The box is emptied here and assigned once after the loops. Earlier content, such as an
        ' error notice appended by a failed call, does not survive a successful read.
        TxtBoxPrvDialogSrteam.Text = ""

        ' Every branch that shows a date or time overwrites TimeNowMsg per row before using it.
        TimeNowMsg = Now

        Application.DoEvents()

        '''' ЗДЕСЬ ОТОБРАЖАЕМ ЛЮБОЕ СООБЩЕНИЕ ИЗ ПЕРЕПИССКИ
        '''' Выводим сообщения если задействованы все параметры
        If ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then

            ' The sixteen branches cover every combination of the four checkboxes, so exactly one
            ' loop runs. ChkBoxSeeOU controls column 1 and ChkBoxSeeAutor controls column 2. Each
            ' iteration overwrites MsgPrvOldId with the row's MessNum, so afterwards it holds the
            ' number of the last row in result order. With no rows, MsgPrvOldId keeps its earlier
            ' value.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                ' Column 6 is converted to a Date and shifted by SpanMoskva hours before
                ' formatting. A stored 22:30 with SpanMoskva = 3 shows as 01:30, and the day,
                ' month or year move forward with it.
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                ' Padding by length turns a one-digit value into two digits: day 5 becomes "05"
                ' and minute 7 becomes "07". For the year it changes only values below 10.
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                ' When date and time both show, the date ends with three spaces and the time with
                ' CRLF. They share one line, for example day 5, month 3, hour 9, minute 7, second
                ' 3 giving "05.03.yyyy   09:07:03".
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + Chr(13) + Chr(10)

                ' Each entry is two CRLFs, a line of asterisks and a CRLF, followed by date, time,
                ' column 2, column 1 and the column 3 text. Hidden fields are empty strings, so
                ' they add nothing. Column 2 always precedes column 1. Only the text lacks a
                ' trailing CRLF, so the next entry's leading CRLFs end it.
                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                ' Entries are appended in the order the rows came back, so the box lists them in
                ' result order.
                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, время, отделение
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then

            ' This is the full layout with column 2 blanked. The timestamp line is followed by
            ' column 1, then the text.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + Chr(13) + Chr(10)

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, время
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then

            ' Columns 1 and 2 are blank, so the text starts on the line right after the timestamp.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + Chr(13) + Chr(10)

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then

            ' With StringPubl2 empty, nothing ends the date line, so the column 3 text follows the
            ' date and its three spaces on the same line.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: ничего не задействовано
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then

            ' With every checkbox off, an entry is just the separator and the column 3 text, and
            ' column 6 is not read at all.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                StringPubl7 = ""
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, время, автор
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then

            ' Column 2 sits on the line under the timestamp and column 1 is omitted.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + Chr(13) + Chr(10)

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, отделение, автор
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then

            ' The date is not followed by a time, so column 2 continues the date line after its
            ' three spaces. Column 1 and the text come on the next lines.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: время, отделение, автор
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then

            ' Without the date, the time part ends with three spaces instead of CRLF. Column 2
            ' therefore follows on the same line as the time, as in "09:07:03   " followed by the
            ' column 2 text.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = ""
                ' This time part ends with spaces, not CRLF, unlike the branches that also show
                ' the date.
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + "   "

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: время
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = False Then

            ' Time alone: the column 3 text follows the time and its three spaces on one line.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = ""
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + "   "

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: отделение
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then

            ' Column 1 alone: its own line comes right under the asterisks, and the text follows
            ' on the next line.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                StringPubl7 = ""
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: автор
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then

            ' Column 2 alone: it takes the line under the asterisks, and the text follows below
            ' it.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                StringPubl7 = ""
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: время, отделение
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then

            ' Time and column 1 share the first line because the time part ends with spaces.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = ""
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + "   "

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: время, автор
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = True And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then

            ' Time and column 2 share the first line, and the text comes on the next line.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeHour = Hour(TimeNowMsg).ToString
                If Len(TimeHour) = 1 Then
                    TimeHour = "0" + TimeHour
                End If
                TimeMinute = Minute(TimeNowMsg).ToString
                If Len(TimeMinute) = 1 Then
                    TimeMinute = "0" + TimeMinute
                End If
                TimeSecond = Second(TimeNowMsg).ToString
                If Len(TimeSecond) = 1 Then
                    TimeSecond = "0" + TimeSecond
                End If
                StringPubl7 = ""
                StringPubl2 = TimeHour + ":" + TimeMinute + ":" + TimeSecond + "   "

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, отделение
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = False Then

            ' Date and column 1 share the first line, since StringPubl2 is empty and the date ends
            ' with spaces.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = ""
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: дата, автор
        ElseIf ChkBoxSeeData.Checked = True And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = False And ChkBoxSeeAutor.Checked = True Then

            ' Date and column 2 share the first line, and the text follows on the line below.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = ""
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                TimeDay = Day(TimeNowMsg).ToString
                If Len(TimeDay) = 1 Then
                    TimeDay = "0" + TimeDay
                End If
                TimeMounth = Month(TimeNowMsg).ToString
                If Len(TimeMounth) = 1 Then
                    TimeMounth = "0" + TimeMounth
                End If
                TimeYear = Year(TimeNowMsg).ToString
                If Len(TimeYear) = 1 Then
                    TimeYear = "0" + TimeYear
                End If
                StringPubl7 = TimeDay + "." + TimeMounth + "." + TimeYear + "   "
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

            '''' Выводим сообщения если задействованы: отделение, автор
        ElseIf ChkBoxSeeData.Checked = False And ChkBoxSeeTime.Checked = False And ChkBoxSeeOU.Checked = True And ChkBoxSeeAutor.Checked = True Then

            ' No date or time is shown, so column 2 and column 1 each take a line under the
            ' asterisks, then the text.
            For A = 0 To SelctResoltTblPstMssg.Rows.Count - 1

                MsgPrvOldId = CInt(SelctResoltTblPstMssg(A)(0))
                StringPubl3 = CStr(SelctResoltTblPstMssg(A)(1) & Chr(13) & Chr(10))
                StringPubl4 = CStr(SelctResoltTblPstMssg(A)(2) & Chr(13) & Chr(10))
                StringPubl5 = CStr(SelctResoltTblPstMssg(A)(3))
                TimeNowMsg = CDate(SelctResoltTblPstMssg(A)(6))
                TimeNowMsg = TimeNowMsg.AddHours(SpanMoskva)
                StringPubl7 = ""
                StringPubl2 = ""

                StringPubl = Chr(13) + Chr(10) + Chr(13) + Chr(10) + "**************************" + Chr(13) + Chr(10) + StringPubl7 + StringPubl2 + StringPubl4 + StringPubl3 + StringPubl5

                StringPubl6 = StringPubl6 + StringPubl

            Next

        End If

        ' The box text is replaced in one assignment, so the control is updated once rather than
        ' once per entry.
        TxtBoxPrvDialogSrteam.Text = StringPubl6

#End Region

        Application.DoEvents()

        '''' Очищаем память
        SelctPstMssg.Dispose()
        ' These releases run only on the success path, because the failed-read path has already
        ' returned.
        SelctAdapPstMssg.Dispose()
        SelctResoltTblPstMssg.Clear()
        SelctResoltTblPstMssg.Dispose()

        ' The blink is started only outside a call where SettingGo is True. Its counter is reset
        ' to 0 before TimerBlinkIncoming is enabled.
        If InboxTrayBlink = True And SettingGo = False Then
            '''' Мигание иконки в трее
            TimerBlinkCounter = 0
            TimerBlinkIncoming.Enabled = True
        End If

        ' The sound alert depends on the same SettingGo check. It resets TimerAudioCounter and
        ' enables TimerBlinkIncoming, the same timer the blink uses.
        If InboxAudioPlay = True And SettingGo = False Then
            '''' Подаем звуковой сигнал о приходе сообщения
            TimerAudioCounter = 0
            TimerBlinkIncoming.Enabled = True
            Dim sndPlayer As New System.Media.SoundPlayer
            ' SoundPlayer plays the incomin_02 resource stream. Play returns without waiting for
            ' playback to finish.
            sndPlayer.Stream = My.Resources.Resource1.incomin_02
            sndPlayer.Play()
            sndPlayer.Dispose()
        End If

        ' The window is restored only when it is minimized and InboxTrayOpen is set. It is shown,
        ' set to Normal, then activated and focused, and WinStat is set True.
        If WindowState = FormWindowState.Minimized And InboxTrayOpen = True Then

            '''' Раскрываем окно чата из трея
            Me.Show()
            WindowState = FormWindowState.Normal
            Activate()
            Me.Focus()

            WinStat = True

        End If

        '''' Прокрутка списка сообщений в конец
        If ReadPrvListOneChek = False Then
            ' NewMsgPrvLenght is the length of the last assembled entry minus one. With no rows
            ' StringPubl is still empty, so the value is -1. Setting SelectedIndex to 2 and then 1
            ' changes the selection twice, raising SelectedIndexChanged each time a different
            ' index is set, and leaves tab 1 selected.
            NewMsgPrvLenght = Len(StringPubl) - 1
            TabCtrlMsgSystm.SelectedIndex = 2
            TabCtrlMsgSystm.SelectedIndex = 1
        Else
            ' On the first-pass path the caret goes to the end of the rebuilt text, and
            ' ScrollToCaret brings the last entry into view.
            StringLen = TxtBoxPrvDialogSrteam.Text.Length
            TxtBoxPrvDialogSrteam.Select(StringLen, 0)
            TxtBoxPrvDialogSrteam.ScrollToCaret()
        End If

        ' SettingGo is cleared, so the next call saves the ids and may raise alerts. This line is
        ' not reached when the message read failed.
        SettingGo = False

    End Sub

End Class
