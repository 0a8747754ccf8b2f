' Loads and persists the chat's local state in two files under SetFilePth: slf04.slf holds the IDs
' of the last received messages, and slf05.slf holds the user preferences shown on the settings
' tab. Each reader follows the same rule. A missing file is recreated with defaults, and a file
' that fails to parse is overwritten with defaults, so later runs find a readable file. Every step
' appends a timestamped line to the log at LogFilePth, opening and closing the log each time.
' SetSystemDefolt writes slf05.slf in exactly the line order that MsgFileSet reads back, then
' pushes the values onto the form's controls.
Imports System.IO

Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets MsgAllOldId and MsgPrvOldId from slf04.slf. Neither value is left unset, because every
    ''' path ends with both assigned.
    ''' </summary>
    Private Sub MsgFileOldNumbers()
        If File.Exists(SetFilePth & "slf04.slf") = False Then
            Using writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                writLogFile.WriteLine(TimeString & "  Отсутствует файл с номерами последних сообщений... Формируем дефолтный...")
            End Using
            ' Both zero lines are written so that a later read finds the two lines it expects.
            Using writFileSet As New StreamWriter(SetFilePth & "slf04.slf", False, System.Text.Encoding.UTF8)
                writFileSet.WriteLine(0)
                writFileSet.WriteLine(0)
            End Using
            MsgAllOldId = 0
            MsgPrvOldId = 0
        Else
            Try
                Using writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    writLogFile.WriteLine(TimeString & "  Читаем из файла номера последних полученных сообщений...")
                End Using
                Using readFileSet As New StreamReader(SetFilePth & "slf04.slf", System.Text.Encoding.UTF8)
                    ' The line order is fixed: the first line goes to MsgAllOldId and the second
                    ' to MsgPrvOldId. Any change to the writers above must keep this order.
                    MsgAllOldId = CInt(readFileSet.ReadLine)
                    MsgPrvOldId = CInt(readFileSet.ReadLine)
                    readFileSet.Close()
                End Using
            Catch
                ' Any exception from opening, reading or converting lands here. If the first line
                ' parsed but the second failed, MsgAllOldId already holds the file value, and it
                ' is reset below. The file is then rewritten as two zeros, replacing the bad
                ' content.
                Using writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    writLogFile.WriteLine(TimeString & "  Произошла ошибка. Устанавливаем номера последних полученных сообщений в нули...")
                End Using
                Using writFileSet As New StreamWriter(SetFilePth & "slf04.slf", False, System.Text.Encoding.UTF8)
                    writFileSet.WriteLine(0)
                    writFileSet.WriteLine(0)
                End Using
                MsgAllOldId = 0
                MsgPrvOldId = 0
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restores the factory preferences in three steps: it sets the fields, saves them to
    ''' slf05.slf, then mirrors them onto the settings-tab controls. It is used on first run and
    ''' when slf05.slf cannot be applied.
    ''' </summary>
    Private Sub SetSystemDefolt()
        ' ---Стандартные установки СИСТЕМЫ---------------------------------------------------------------------------------------------- 
        RunMode = True
        RunTrayMin = True
        InboxTrayOpen = True
        InboxAudioPlay = True
        InboxTrayBlink = True
        StopTrayMin = True
        SeeDate = True
        SeeTime = True
        SeeOU = True
        SeeAutor = True
        SeeMsgKolvo = 15
        ' The default colour is whatever background the dialog text box has at this moment, stored
        ' as a signed ARGB integer.
        TxtColor = TxtBoxAllDialogSrteam.BackColor.ToArgb

        ' There are twelve lines, one per setting. MsgFileSet reads them back by position, so
        ' adding, removing or reordering a line here must be matched there.
        Using writFileSet As New StreamWriter(SetFilePth & "slf05.slf", False, System.Text.Encoding.UTF8)
            ' A Boolean is written as the text True or False, which CBool converts back when the
            ' file is read.
            writFileSet.WriteLine(RunMode)
            writFileSet.WriteLine(RunTrayMin)
            writFileSet.WriteLine(InboxTrayOpen)
            writFileSet.WriteLine(InboxAudioPlay)
            writFileSet.WriteLine(InboxTrayBlink)
            writFileSet.WriteLine(StopTrayMin)
            writFileSet.WriteLine(SeeDate)
            writFileSet.WriteLine(SeeTime)
            writFileSet.WriteLine(SeeOU)
            writFileSet.WriteLine(SeeAutor)
            writFileSet.WriteLine(SeeMsgKolvo)
            writFileSet.WriteLine(TxtColor)
            writFileSet.Close()
        End Using

        ' Each checkbox is set to match its field, so the tab shows the values that were just
        ' saved.
        If RunMode = True Then
            ChkBoxRunModeSetAuto.Checked = True
        Else
            ChkBoxRunModeSetAuto.Checked = False
        End If

        If RunTrayMin = True Then
            ChkBoxRunModeSetTrayMinimize.Checked = True
        Else
            ChkBoxRunModeSetTrayMinimize.Checked = False
        End If

        If InboxTrayOpen = True Then
            ChkBoxInboxTrayOpen.Checked = True
        Else
            ChkBoxInboxTrayOpen.Checked = False
        End If

        If InboxAudioPlay = True Then
            ChkBoxInboxAudioPlay.Checked = True
        Else
            ChkBoxInboxAudioPlay.Checked = False
        End If

        If InboxTrayBlink = True Then
            ChkBoxInboxTrayBlink.Checked = True
        Else
            ChkBoxInboxTrayBlink.Checked = False
        End If

        If StopTrayMin = True Then
            ChkBoxStopModeSetTrayMinimize.Checked = True
        Else
            ChkBoxStopModeSetTrayMinimize.Checked = False
        End If

        If SeeDate = True Then
            ChkBoxSeeData.Checked = True
        Else
            ChkBoxSeeData.Checked = False
        End If

        If SeeTime = True Then
            ChkBoxSeeTime.Checked = True
        Else
            ChkBoxSeeTime.Checked = False
        End If

        If SeeOU = True Then
            ChkBoxSeeOU.Checked = True
        Else
            ChkBoxSeeOU.Checked = False
        End If

        If SeeAutor = True Then
            ChkBoxSeeAutor.Checked = True
        Else
            ChkBoxSeeAutor.Checked = False
        End If

        ' Only the upper bound is clamped, and only on the control. For example, a stored 15 with
        ' Maximum 10 shows 10 while SeeMsgKolvo keeps 15. The value must already be at least the
        ' control's Minimum.
        If SeeMsgKolvo > NumMssgSeeSetKolvo.Maximum Then
            NumMssgSeeSetKolvo.Value = NumMssgSeeSetKolvo.Maximum
        Else
            NumMssgSeeSetKolvo.Value = SeeMsgKolvo
        End If
        TxtBoxAllDialogSrteam.BackColor = Color.FromArgb(TxtColor)

    End Sub

    ''' <summary>
    ''' Loads preferences from slf05.slf into the fields and controls. On first run, or when any
    ''' load step throws, it falls back to SetSystemDefolt, which also rewrites the file.
    ''' </summary>
    Private Sub MsgFileSet()
        If File.Exists(SetFilePth & "slf05.slf") = False Then
            ' The user is told about first-run defaults before they are written.
            MsgBox("Похоже - это первый запуск системы сообщений. Устанавливаем настройки по умолчанию." & vbNewLine & _
                    "Для изменения предпочтений просто перейдите на вкладку 'НАСТРОЙКИ'", MsgBoxStyle.Information, "Система сообщений")

            Using _writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                _writLogFile.WriteLine(TimeString & "  Производится первый запуск системы сообщений. Устанавливаем настройки по умолчанию...")
            End Using

            SetSystemDefolt()

        Else
            Try
                ' The reads follow the exact write order in SetSystemDefolt. A file with fewer or
                ' malformed lines ends up in the Catch.
                Using _readFileSet As New StreamReader(SetFilePth & "slf05.slf", System.Text.Encoding.UTF8)
                    RunMode = CBool(_readFileSet.ReadLine)
                    RunTrayMin = CBool(_readFileSet.ReadLine)
                    InboxTrayOpen = CBool(_readFileSet.ReadLine)
                    InboxAudioPlay = CBool(_readFileSet.ReadLine)
                    InboxTrayBlink = CBool(_readFileSet.ReadLine)
                    StopTrayMin = CBool(_readFileSet.ReadLine)
                    SeeDate = CBool(_readFileSet.ReadLine)
                    SeeTime = CBool(_readFileSet.ReadLine)
                    SeeOU = CBool(_readFileSet.ReadLine)
                    SeeAutor = CBool(_readFileSet.ReadLine)
                    SeeMsgKolvo = CInt(_readFileSet.ReadLine)
                    TxtColor = CInt(_readFileSet.ReadLine)
                    _readFileSet.Close()
                End Using

                ' The control updates are inside the Try as well, so an exception while applying
                ' them also triggers the defaults.
                If RunMode = True Then
                    ChkBoxRunModeSetAuto.Checked = True
                Else
                    ChkBoxRunModeSetAuto.Checked = False
                End If

                If RunTrayMin = True Then
                    ChkBoxRunModeSetTrayMinimize.Checked = True
                Else
                    ChkBoxRunModeSetTrayMinimize.Checked = False
                End If

                If InboxTrayOpen = True Then
                    ChkBoxInboxTrayOpen.Checked = True
                Else
                    ChkBoxInboxTrayOpen.Checked = False
                End If

                If InboxAudioPlay = True Then
                    ChkBoxInboxAudioPlay.Checked = True
                Else
                    ChkBoxInboxAudioPlay.Checked = False
                End If

                If InboxTrayBlink = True Then
                    ChkBoxInboxTrayBlink.Checked = True
                Else
                    ChkBoxInboxTrayBlink.Checked = False
                End If

                If StopTrayMin = True Then
                    ChkBoxStopModeSetTrayMinimize.Checked = True
                Else
                    ChkBoxStopModeSetTrayMinimize.Checked = False
                End If

                If SeeDate = True Then
                    ChkBoxSeeData.Checked = True
                Else
                    ChkBoxSeeData.Checked = False
                End If

                If SeeTime = True Then
                    ChkBoxSeeTime.Checked = True
                Else
                    ChkBoxSeeTime.Checked = False
                End If

                If SeeOU = True Then
                    ChkBoxSeeOU.Checked = True
                Else
                    ChkBoxSeeOU.Checked = False
                End If

                If SeeAutor = True Then
                    ChkBoxSeeAutor.Checked = True
                Else
                    ChkBoxSeeAutor.Checked = False
                End If

                If SeeMsgKolvo > NumMssgSeeSetKolvo.Maximum Then
                    NumMssgSeeSetKolvo.Value = NumMssgSeeSetKolvo.Maximum
                Else
                    NumMssgSeeSetKolvo.Value = SeeMsgKolvo
                End If

                ' The stored integer is turned back into a Color, which round-trips the ToArgb
                ' value written earlier.
                TxtBoxAllDialogSrteam.BackColor = Color.FromArgb(TxtColor)

                ' This success line is logged only after every value has been read and applied.
                Using writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    writLogFile.WriteLine(TimeString & "  Принимаем настройки из файла...")
                End Using
            Catch
                ' Fields that were already read before the failure are overwritten here.
                ' SetSystemDefolt replaces the whole file and all controls with defaults.
                Using writLogFile As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    writLogFile.WriteLine(TimeString & "  Произошла ошибка. Устанавливаем настройки по умолчанию...")
                End Using

                SetSystemDefolt()

            End Try
        End If
    End Sub
End Class
