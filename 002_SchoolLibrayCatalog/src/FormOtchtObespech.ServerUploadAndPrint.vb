' Uploads the current textbook-provision report to a shared MySQL server and opens the print
' module. The upload handler first checks that the server is available, then works out the school
' year, and then branches on vModeSelect. Each branch looks for rows already stored for this card
' and year, deletes them only if the user agrees, and then sends every eligible grid row in one
' multi-statement INSERT. All server steps share the JobConStr connection, which each step opens
' and closes itself. The print handler hands control to the single print form.
Imports MySql.Data.MySqlClient
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    Private Sub BttDataSrvGo_Click(sender As System.Object, e As System.EventArgs) Handles BttDataSrvGo.Click

        ' SrvDbOnOf is checked right after ProcSrvStandBy, so the server status must be refreshed
        ' before this test; when it is False the handler stops before it runs any query.
        Call ProcSrvStandBy()

        If SrvDbOnOf = False Then
            MsgBox("В настоящий момент на коллективном сервере производятся технические работы. Не закрывайте форму отчета и попробуйте повторить отправку буквально через 2-3 минуты.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        End If

        ' vUchYear is the first calendar year of the school period that the report is tied to; the
        ' user sees it as vUchYear-(vUchYear+1).
        Dim vUchYear, iMonth As Integer
        If UchGodVal = "" Then
            vUchYear = Year(Now())
            iMonth = Month(Now())
            ' January to May still belong to the period that began the previous autumn. Example:
            ' in March 2024, month 3 ≤ 5 gives 2023, so the period is 2023-2024; in September 2024
            ' it stays 2024.
            If iMonth <= 5 Then
                vUchYear -= 1
            End If
            ' When vNewYear is set, the year moves forward by one in both branches, so a report
            ' made in March 2024 is then tied to 2024-2025.
            If vNewYear Then
                vUchYear += 1
            End If
            MsgBox("Обратите внимание:" & ControlChars.NewLine & ControlChars.NewLine & "Учебный год не сформирован. Данный отчет будет привязан к учебному периоду:   " & vUchYear & "-" & vUchYear + 1, MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
        Else
            ' Only the first four characters of UchGodVal are parsed. The value must start with a
            ' four-digit year, or Convert.ToInt32 throws here, outside any Try.
            vUchYear = Convert.ToInt32(Strings.Left(UchGodVal, 4))
            If vNewYear Then
                vUchYear += 1
            End If
        End If

        'Process: проверка наличия аналогичного материала на коллективном сервере
        Dim strSQL As String
        Dim sCmd As MySqlCommand
        Dim sDA As MySqlDataAdapter
        Dim sDT As DataTable

        ' Any other vModeSelect value uploads nothing; the year message above may still have been
        ' shown.
        Select Case vModeSelect

            Case 12, 13, 14, 15

                ' The id values only count existing rows for this card and year; any row found
                ' means an earlier upload of the report for the same period.
                strSQL = "SELECT `OtchtObspLine`.`id` FROM `OtchtObspLine` WHERE `OtchtObspLine`.`cardid`=" & vMyCardID & " And `OtchtObspLine`.`uchgod`=" & vUchYear
                ' CommandTimeout is in seconds, so this query may wait a long time on a slow
                ' server.
                sCmd = New MySqlCommand(strSQL, JobConStr) : sCmd.CommandTimeout = 10000
                sDA = New MySqlDataAdapter(sCmd)
                sDT = New DataTable
                Try
                    ' Fill is called without opening JobConStr first; the data adapter opens a
                    ' closed connection itself and closes it again afterwards.
                    sDA.Fill(sDT)
                Catch ex As Exception
                    ' The connection is closed on failure so that a later click can call Open
                    ' again, because opening a connection that is already open throws.
                    If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Не удалось выяснить наличие/отсутствие данного отчета на коллективном сервере." & ControlChars.NewLine & ControlChars.NewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось выяснить наличие/отсутствие данного отчета (РЕЖИМ-2, ВИД-12,13,14,15) на коллективном сервере..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                ' Existing rows block the upload until they are removed, so the server never holds
                ' two versions of the report for one card and year.
                If sDT.Rows.Count > 0 Then
                    Dim vbResultMsg As MsgBoxResult
                    vbResultMsg = MsgBox("На коллективном сервере уже присутствует версия данного отчета на выбранный учебный период." & ControlChars.NewLine & ControlChars.NewLine & "Прежде, чем продолжить запись нового отчета, необходимо удалить старый." & ControlChars.NewLine & ControlChars.NewLine & "Удалить старую версию отчета?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' Choosing No leaves the old server rows in place and uploads nothing.
                    If vbResultMsg = vbNo Then Exit Sub
                    ' The delete uses the same card and year filter as the check above, so it
                    ' removes exactly the rows that were counted.
                    strSQL = "DELETE LOW_PRIORITY FROM `OtchtObspLine` WHERE `OtchtObspLine`.`cardid`=" & vMyCardID & " And `OtchtObspLine`.`uchgod`=" & vUchYear
                    Dim sCmd2 As MySqlCommand = New MySqlCommand(strSQL, JobConStr)
                    Try
                        ' Open, execute and Close sit on one line inside the Try, so any failure
                        ' jumps to the Catch, which closes the connection if it is still open.
                        JobConStr.Open() : sCmd2.ExecuteNonQuery() : JobConStr.Close()
                    Catch ex As Exception
                        If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                        MsgBox("Не удалось удалить старую версию данного отчета с коллективного сервера." & ControlChars.NewLine & ControlChars.NewLine, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If LogEnabled Then
                            Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Не удалось удалить старую версию данного отчета (РЕЖИМ-2, ВИД-12,13,14,15) с коллективного сервера..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        Exit Sub
                    End Try
                    MsgBox("Старая версия данного отчета успешно удалена с коллективного сервера." & ControlChars.NewLine & ControlChars.NewLine, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                End If

                ' This confirmation is asked whether or not an old version was deleted; if an old
                ' version was deleted and the user now declines, the server holds no version for
                ' the period.
                Dim vbResult As MsgBoxResult : vbResult = MsgBox("Будет произведена выгрузка результатов отчета на коллективный сервер." & ControlChars.NewLine & "Учебный период отчета:   " & vUchYear & "-" & vUchYear + 1 & ControlChars.NewLine & ControlChars.NewLine & "Продолжить?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
                If vbResult = vbNo Then Exit Sub

                'Process: передача информации на коллективный сервер.
                Dim vInsertRow, vInsertBatch As String
                vInsertBatch = ""
                Dim sPrms As New List(Of MySqlParameter)
                ' Grid rows before index 7 are never sent, and the last row sent is StrExlIndx1 -
                ' 1. If StrExlIndx1 is 7 or less, the loop does not run.
                For iRow = 7 To StrExlIndx1 - 1
                    ' Rows whose IndxRowPool7 entry is 1 or 2 are left out of the batch.
                    If IndxRowPool7(iRow) <> 1 And IndxRowPool7(iRow) <> 2 Then
                        ' The card id and year are written straight into the SQL text, while the
                        ' four grid values go in as parameters whose names end in the row index.
                        ' For example, row 9 uses @idprch9, so placeholder names never clash
                        ' inside the single batch command.
                        vInsertRow = "INSERT INTO `OtchtObspLine`(`cardid`,`idprch`,`kolvouchb`,`parallel`,`kolvouchn`,`uchgod`) " & _
                                                "values(" & vMyCardID & ",@idprch" & iRow & ",@kolvouchb" & iRow & ",@parallel" & iRow & ",@kolvouchn" & iRow & "," & vUchYear & ")"
                        ' Grid columns 7, 4, 2 and 3 of StrExlInfo1 fill idprch, kolvouchb,
                        ' parallel and kolvouchn in that order; the values are passed as they are
                        ' stored in the array.
                        sPrms.Add(New MySqlParameter("@idprch" & iRow, StrExlInfo1(iRow, 7)))
                        sPrms.Add(New MySqlParameter("@kolvouchb" & iRow, StrExlInfo1(iRow, 4)))
                        sPrms.Add(New MySqlParameter("@parallel" & iRow, StrExlInfo1(iRow, 2)))
                        sPrms.Add(New MySqlParameter("@kolvouchn" & iRow, StrExlInfo1(iRow, 3)))
                        vInsertBatch = vInsertBatch & vInsertRow
                        ' The separator is added after every included row except one at the last
                        ' index, so statements are joined as "INSERT ...;" plus a newline and the
                        ' final row carries no separator.
                        If iRow < StrExlIndx1 - 1 Then vInsertBatch = vInsertBatch & ";" & ControlChars.NewLine
                    End If
                Next iRow
                ' The whole batch runs as one ExecuteNonQuery call with every collected parameter
                ' attached to the same command.
                Dim sCmd1 As MySqlCommand = New MySqlCommand(vInsertBatch, JobConStr)
                sCmd1.Parameters.AddRange(sPrms.ToArray())
                Try
                    ' A failure here leaves the table without this report's rows if the old
                    ' version was deleted above; the user has to press the button again to retry.
                    JobConStr.Open() : sCmd1.ExecuteNonQuery() : JobConStr.Close()
                Catch ex As Exception
                    If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Код ошибки 2х021" & ControlChars.NewLine & "Сбой при попытке записи отчета в коллективную базу данных." & ControlChars.NewLine & ControlChars.NewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Сбой при попытке записи отчета (ModeSelect = 12, 13, 14, 15) в коллективную базу данных..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                MsgBox("Передача отчета по обеспеченности Вашего ОУ учебниками на коллективный сервер успешно выполнена!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            Case 65, 86

                ' This branch repeats the check, delete and confirm steps of the 12–15 branch
                ' against the OtchtObspPrdmt table; that branch's notes on JobConStr and Fill
                ' apply here too.
                strSQL = "SELECT `OtchtObspPrdmt`.`id` FROM `OtchtObspPrdmt` WHERE `OtchtObspPrdmt`.`cardid`=" & vMyCardID & " And `OtchtObspPrdmt`.`uchgod`=" & vUchYear
                sCmd = New MySqlCommand(strSQL, JobConStr) : sCmd.CommandTimeout = 10000
                sDA = New MySqlDataAdapter(sCmd)
                sDT = New DataTable
                Try
                    sDA.Fill(sDT)
                Catch ex As Exception
                    If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Не удалось выяснить наличие/отсутствие данного отчета на коллективном сервере." & ControlChars.NewLine & ControlChars.NewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось выяснить наличие/отсутствие отчета (РЕЖИМ-2, ВИД-65,86) на коллективном сервере..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                If sDT.Rows.Count > 0 Then
                    Dim vbResultMsg As MsgBoxResult
                    vbResultMsg = MsgBox("На коллективном сервере уже присутствует версия данного отчета на выбранный учебный период." & ControlChars.NewLine & ControlChars.NewLine & "Прежде, чем продолжить запись нового отчета, необходимо удалить старый." & ControlChars.NewLine & ControlChars.NewLine & "Удалить старую версию отчета?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If vbResultMsg = vbNo Then Exit Sub
                    strSQL = "DELETE LOW_PRIORITY FROM `OtchtObspPrdmt` WHERE `OtchtObspPrdmt`.`cardid`=" & vMyCardID & " And `OtchtObspPrdmt`.`uchgod`=" & vUchYear
                    Dim sCmd2 As MySqlCommand = New MySqlCommand(strSQL, JobConStr)
                    Try
                        JobConStr.Open() : sCmd2.ExecuteNonQuery() : JobConStr.Close()
                    Catch ex As Exception
                        If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                        MsgBox("Не удалось удалить старую версию данного отчета с коллективного сервера." & ControlChars.NewLine & ControlChars.NewLine, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If LogEnabled Then
                            Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                sw.WriteLine(TimeString & "  Не удалось удалить старую версию данного отчета (РЕЖИМ-2, ВИД-65,86) с коллективного сервера..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        Exit Sub
                    End Try
                    MsgBox("Старая версия данного отчета успешно удалена с коллективного сервера." & ControlChars.NewLine & ControlChars.NewLine, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                End If

                'Process: передача информации на коллективный сервер.
                Dim vInsertRow, vInsertBatch As String
                ' Unlike the first branch, this batch carries no parameters: every value is
                ' converted to an Integer and written into the SQL text.
                vInsertBatch = "" : Dim idprdmt As Integer
                ' The variables are reused for each row; every one of them is reassigned at the
                ' top of each pass, so no value carries over from the previous row.
                Dim v00, v01, v02, v03, v04, vItg1, v05, v06, v07, v08, v09, vItg2, v10, v11, v12, vItg3, vItg4 As Integer
                ' As in the first branch, rows from 7 to StrExlIndx2 - 1 are scanned; all 18 cells
                ' of each row are parsed before the skip test.
                For iRow = 7 To StrExlIndx2 - 1
                    ' A cell that IsNumeric rejects, including an empty one, is stored as 254.
                    ' Numeric text goes through CInt, which rounds fractions to the nearest even
                    ' integer, so "2.5" becomes 2.
                    If IsNumeric(StrExlInfo2(iRow, 1)) = False Then v00 = 254 Else v00 = CInt(StrExlInfo2(iRow, 1))
                    If IsNumeric(StrExlInfo2(iRow, 2)) = False Then v01 = 254 Else v01 = CInt(StrExlInfo2(iRow, 2))
                    If IsNumeric(StrExlInfo2(iRow, 3)) = False Then v02 = 254 Else v02 = CInt(StrExlInfo2(iRow, 3))
                    If IsNumeric(StrExlInfo2(iRow, 4)) = False Then v03 = 254 Else v03 = CInt(StrExlInfo2(iRow, 4))
                    If IsNumeric(StrExlInfo2(iRow, 5)) = False Then v04 = 254 Else v04 = CInt(StrExlInfo2(iRow, 5))
                    If IsNumeric(StrExlInfo2(iRow, 6)) = False Then vItg1 = 254 Else vItg1 = CInt(StrExlInfo2(iRow, 6))

                    If IsNumeric(StrExlInfo2(iRow, 7)) = False Then v05 = 254 Else v05 = CInt(StrExlInfo2(iRow, 7))
                    If IsNumeric(StrExlInfo2(iRow, 8)) = False Then v06 = 254 Else v06 = CInt(StrExlInfo2(iRow, 8))
                    If IsNumeric(StrExlInfo2(iRow, 9)) = False Then v07 = 254 Else v07 = CInt(StrExlInfo2(iRow, 9))
                    If IsNumeric(StrExlInfo2(iRow, 10)) = False Then v08 = 254 Else v08 = CInt(StrExlInfo2(iRow, 10))
                    If IsNumeric(StrExlInfo2(iRow, 11)) = False Then v09 = 254 Else v09 = CInt(StrExlInfo2(iRow, 11))
                    If IsNumeric(StrExlInfo2(iRow, 12)) = False Then vItg2 = 254 Else vItg2 = CInt(StrExlInfo2(iRow, 12))

                    If IsNumeric(StrExlInfo2(iRow, 13)) = False Then v10 = 254 Else v10 = CInt(StrExlInfo2(iRow, 13))
                    If IsNumeric(StrExlInfo2(iRow, 14)) = False Then v11 = 254 Else v11 = CInt(StrExlInfo2(iRow, 14))
                    If IsNumeric(StrExlInfo2(iRow, 15)) = False Then v12 = 254 Else v12 = CInt(StrExlInfo2(iRow, 15))
                    If IsNumeric(StrExlInfo2(iRow, 16)) = False Then vItg3 = 254 Else vItg3 = CInt(StrExlInfo2(iRow, 16))
                    If IsNumeric(StrExlInfo2(iRow, 17)) = False Then vItg4 = 254 Else vItg4 = CInt(StrExlInfo2(iRow, 17))
                    ' Column 18 gives idprdmt; non-numeric text becomes 42 and a parsed 0 then
                    ' becomes 43, so idprdmt is never 0 when the row is written.
                    If IsNumeric(StrExlInfo2(iRow, 18)) = False Then idprdmt = 42 Else idprdmt = CInt(StrExlInfo2(iRow, 18))
                    If idprdmt = 0 Then idprdmt = 43

                    ' Rows whose IndxRowPool18 entry is 1 or 2 are skipped even though their cells
                    ' were already parsed above.
                    If IndxRowPool18(iRow) <> 1 And IndxRowPool18(iRow) <> 2 Then
                        ' The twenty columns are, in order, the card id, idprdmt, grades 00–04 and
                        ' their total, grades 05–09 and their total, grades 10–12 and their total,
                        ' the overall total, and the year; the VALUES list follows that order.
                        vInsertRow = "INSERT INTO `OtchtObspPrdmt`(`cardid`,`idprdmt`,`kls00`,`kls01`,`kls02`,`kls03`,`kls04`,`itg0-4`,`kls05`,`kls06`,`kls07`,`kls08`,`kls09`,`itg5-9`,`kls10`,`kls11`,`kls12`,`itg10-12`,`itgall`,`uchgod`) " & _
                        "values(" & vMyCardID & "," & idprdmt & "," & v00 & "," & v01 & "," & v02 & "," & v03 & "," & v04 & "," & vItg1 & "," & v05 & "," & v06 & "," & v07 & "," & v08 & "," & v09 & "," & vItg2 & "," & v10 & "," & v11 & "," & v12 & "," & vItg3 & "," & vItg4 & "," & vUchYear & ")"
                        vInsertBatch = vInsertBatch & vInsertRow
                        ' The same separator rule applies as in the first branch: a semicolon and
                        ' newline follow each included row unless it sits at index StrExlIndx2 -
                        ' 1.
                        If iRow < StrExlIndx2 - 1 Then vInsertBatch = vInsertBatch & ";" & ControlChars.NewLine
                    End If
                Next iRow
                Dim sCmd1 As MySqlCommand = New MySqlCommand(vInsertBatch, JobConStr)
                Try
                    ' The whole multi-statement batch is sent in one call; on failure the Catch
                    ' shows error code 2х022 and writes the first 250 characters of the exception
                    ' to the log when logging is on.
                    JobConStr.Open() : sCmd1.ExecuteNonQuery() : JobConStr.Close()
                Catch ex As Exception
                    If JobConStr.State = System.Data.ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Код ошибки 2х022" & ControlChars.NewLine & "Сбой при попытке записи отчета в коллективную базу данных." & ControlChars.NewLine & ControlChars.NewLine & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using sw As IO.StreamWriter = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Сбой при попытке записи отчета (ModeSelect = 65, 86) в коллективную базу данных..." & ControlChars.NewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                MsgBox("Передача отчета по обеспеченности Вашего ОУ учебниками на коллективный сервер успешно выполнена!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

        End Select

    End Sub

    Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click
        ' FormXPrintOpen lets only one form use the print module at a time; while it is True, this
        ' form shows a message and does nothing else.
        If FormXPrintOpen = True Then
            MsgBox("Модуль печати уже вызван с другой формы." & ControlChars.NewLine & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' FormOtchtObespechPrint is set before FormX_Print is shown, so the print form can
            ' tell which form called it. This form stays disabled until something sets Enabled
            ' back to True.
            FormOtchtObespechPrint = True : Me.Enabled = False : FormX_Print.Show() : FormX_Print.Activate()
        End If
    End Sub

End Class
