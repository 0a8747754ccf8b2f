Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

#Region "глобальные переменные"


#End Region


#Region "Обработка УСТАНОВОЧНОГО ПОЛЯ"


#Region "Цвет БД Одного n-го потока на все время работы НОВОГО сеанса программы."
    Private Sub RBttListColorSelect13_CheckedChanged(sender As Object, e As EventArgs) Handles RBttListColorSelect13.CheckedChanged
        If RBttListColorSelect13.Checked = True Then
            TxtColor = Color.MediumPurple.ToArgb
            BttSetOK.Enabled = True
            BttSetESC.Enabled = True
        End If
    End Sub
    Private Sub RBttListColorSelect14_CheckedChanged(sender As Object, e As EventArgs) Handles RBttListColorSelect14.CheckedChanged
        If RBttListColorSelect14.Checked = True Then
            TxtColor = Color.Pink.ToArgb
            BttSetOK.Enabled = True
            BttSetESC.Enabled = True
        End If
    End Sub
#End Region

#Region "Авторежим или возможно ручное подключение."
    ''' <summary>
    ''' Each settings handler only updates the shared field and enables OK and Esc. A value reaches
    ''' slf05.slf only in BttSetOK_Click, and Esc reloads the file over any unsaved change. Here
    ''' RunMode simply mirrors the check state.
    ''' </summary>
    Private Sub ChkBoxRunModeSetAuto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxRunModeSetAuto.CheckedChanged
        If ChkBoxRunModeSetAuto.Checked = False Then
            RunMode = False
        Else
            RunMode = True
        End If
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    ''' <summary>
    ''' RunTrayMin is read by FormChat_Shown. When it is set, the form hides to the tray once both
    ''' message lists are loaded.
    ''' </summary>
    Private Sub ChkBoxRunModeSetTrayMinimize_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxRunModeSetTrayMinimize.CheckedChanged
        RunTrayMin = ChkBoxRunModeSetTrayMinimize.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
#End Region

#Region "Параметры входящего потока."
    Private Sub ChkBoxInboxTrayOpen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxInboxTrayOpen.CheckedChanged
        InboxTrayOpen = ChkBoxInboxTrayOpen.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    ''' <summary>
    ''' InboxAudioPlay gates the sound that TimerBlinkIncoming_Tick plays every 300 ticks.
    ''' </summary>
    Private Sub ChkBoxInboxAudioPlay_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxInboxAudioPlay.CheckedChanged
        InboxAudioPlay = ChkBoxInboxAudioPlay.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    ''' <summary>
    ''' InboxTrayBlink gates only the switch to the chat_new tray icon in TimerBlinkIncoming_Tick.
    ''' The switch back to the plain icon happens either way.
    ''' </summary>
    Private Sub ChkBoxInboxTrayBlink_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxInboxTrayBlink.CheckedChanged
        InboxTrayBlink = ChkBoxInboxTrayBlink.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
#End Region

#Region "Сворачиваем програму в трей... или остаемся на экране монитора."
    ''' <summary>
    ''' StopTrayMin decides what FormChat_FormClosing does. False means a full shutdown, and True
    ''' means the close button hides the form to the tray.
    ''' </summary>
    Private Sub ChkBoxStopModeSetTrayMinimize_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxStopModeSetTrayMinimize.CheckedChanged
        StopTrayMin = ChkBoxStopModeSetTrayMinimize.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
#End Region

#Region "Наличие или отсутствие ИИ и т.д. в теле сообщения."
    Private Sub ChkBoxListModeSeeData_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxSeeData.CheckedChanged
        SeeDate = ChkBoxSeeData.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    Private Sub ChBxMssgViewListModeSeeTime_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxSeeTime.CheckedChanged
        SeeTime = ChkBoxSeeTime.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    Private Sub ChBxMssgViewListModeSeeOU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxSeeOU.CheckedChanged
        SeeOU = ChkBoxSeeOU.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
    Private Sub ChBxMssgViewListModeSeeAutor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkBoxSeeAutor.CheckedChanged
        SeeAutor = ChkBoxSeeAutor.Checked
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
#End Region

#Region "Сколько показывать сообщений?"
    ''' <summary>
    ''' ValueChanged fires on every step of the counter, so OK and Esc are enabled even if the value
    ''' is stepped back to where it was.
    ''' </summary>
    Private Sub NumMssgSeeSetKolvo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumMssgSeeSetKolvo.ValueChanged
        SeeMsgKolvo = NumMssgSeeSetKolvo.Value
        BttSetOK.Enabled = True
        BttSetESC.Enabled = True
    End Sub
#End Region

#Region "Обработка кнопок ОК, ОТМЕНА"
    ''' <summary>
    ''' Writes the twelve settings one per line and overwrites the file, since append is False. The
    ''' line order is the file format. BttSetESC_Click reads the lines back in exactly this order,
    ''' so adding or moving a setting means changing both methods together. Booleans are written as
    ''' True or False, and the colour as a signed ARGB integer.
    ''' </summary>
    Private Sub BttSetOK_Click(sender As System.Object, e As System.EventArgs) Handles BttSetOK.Click
        Using SetFileStream As New StreamWriter(SetFilePth & "slf05.slf", False, System.Text.Encoding.UTF8)
            SetFileStream.WriteLine(RunMode)
            SetFileStream.WriteLine(RunTrayMin)
            SetFileStream.WriteLine(InboxTrayOpen)
            SetFileStream.WriteLine(InboxAudioPlay)
            SetFileStream.WriteLine(InboxTrayBlink)
            SetFileStream.WriteLine(StopTrayMin)
            SetFileStream.WriteLine(SeeDate)
            SetFileStream.WriteLine(SeeTime)
            SetFileStream.WriteLine(SeeOU)
            SetFileStream.WriteLine(SeeAutor)
            SetFileStream.WriteLine(SeeMsgKolvo)
            SetFileStream.WriteLine(TxtColor)
            SetFileStream.Close()
        End Using

        ' The log file is reopened in append mode for every entry, so each line is written out as
        ' soon as its Using block ends.
        Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            LogFileStream.WriteLine(TimeString & "  Сохранили новые настройки программы.")
        End Using

        BttSetOK.Enabled = False
        BttSetESC.Enabled = False

        SettingGo = True

        ' The colour is applied to the public stream box at once. Color.FromArgb turns the stored
        ' integer back into the same colour.
        TxtBoxAllDialogSrteam.BackColor = Color.FromArgb(TxtColor)

        ' Setting SelectedIndex to 0 raises TabCtrlMsgSystm_SelectedIndexChanged when the tab
        ' actually changes. That restores the public tab's Enter and Esc buttons and stops the
        ' blink timer.
        TabCtrlMsgSystm.SelectedIndex = 0
        ' The public stream is emptied and read again, so it is shown anew after the save.
        TxtBoxAllDialogSrteam.Text = ""
        ReadAllMsgList()
    End Sub
    ''' <summary>
    ''' Restores the fields from slf05.slf in the same order BttSetOK_Click wrote them. Each line of
    ''' text is converted implicitly to the type of its field, so the file must exist and hold the
    ''' twelve lines in that format.
    ''' </summary>
    Private Sub BttSetESC_Click(sender As System.Object, e As System.EventArgs) Handles BttSetESC.Click
        Using FileLoadStr As New StreamReader(SetFilePth & "slf05.slf", System.Text.Encoding.UTF8)
            RunMode = FileLoadStr.ReadLine
            RunTrayMin = FileLoadStr.ReadLine
            InboxTrayOpen = FileLoadStr.ReadLine
            InboxAudioPlay = FileLoadStr.ReadLine
            InboxTrayBlink = FileLoadStr.ReadLine
            StopTrayMin = FileLoadStr.ReadLine
            SeeDate = FileLoadStr.ReadLine
            SeeTime = FileLoadStr.ReadLine
            SeeOU = FileLoadStr.ReadLine
            SeeAutor = FileLoadStr.ReadLine
            SeeMsgKolvo = FileLoadStr.ReadLine
            TxtColor = FileLoadStr.ReadLine
            FileLoadStr.Close()
        End Using

        'установочного ПОЛЯ
        ChkBoxRunModeSetAuto.Checked = RunMode
        ChkBoxRunModeSetTrayMinimize.Checked = RunTrayMin
        ChkBoxInboxTrayOpen.Checked = InboxTrayOpen
        ChkBoxInboxAudioPlay.Checked = InboxAudioPlay
        ChkBoxInboxTrayBlink.Checked = InboxTrayBlink
        ChkBoxStopModeSetTrayMinimize.Checked = StopTrayMin
        ChkBoxSeeData.Checked = SeeDate
        ChkBoxSeeTime.Checked = SeeTime
        ChkBoxSeeOU.Checked = SeeOU
        ChkBoxSeeAutor.Checked = SeeAutor
        NumMssgSeeSetKolvo.Value = SeeMsgKolvo
        RBttListColorSelect01.BackColor = Color.FromArgb(TxtColor)

        ' This must come after the control updates above. Setting Checked and Value fires the
        ' change handlers, which enable both buttons again.
        BttSetOK.Enabled = False
        BttSetESC.Enabled = False

        Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
            LogFileStream.WriteLine(TimeString & "  Отказ от сохранения новых настройки программы.")
        End Using

        ' Returns to the public tab, which raises the tab handler just as OK does.
        TabCtrlMsgSystm.SelectedIndex = 0
    End Sub
#End Region

#End Region


#Region "Обработка ПОЛЯ ДИАЛОГА"

#Region "Цветовая реакция элементов ПОЛЯ ДИАЛОГА на получение фокуса"
    ''' <summary>
    ''' An input box is LemonChiffon while it has focus and white otherwise.
    ''' </summary>
    Private Sub TxtBoxAllDialogMsg_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxAllDialogMsg.GotFocus
        TxtBoxAllDialogMsg.BackColor = Color.LemonChiffon
    End Sub

    ''' <summary>
    ''' While NoteMsgGo is True, the private input keeps the Bisque colour set after a correct
    ''' password, so focus changes do not repaint it.
    ''' </summary>
    Private Sub TxtBoxPrivateDialogMessage_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxPrvDialogMsg.GotFocus
        If NoteMsgGo = True Then
        Else
            TxtBoxPrvDialogMsg.BackColor = Color.LemonChiffon
        End If
    End Sub

    Private Sub TxtBoxAllDialogMsg_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxAllDialogMsg.LostFocus
        TxtBoxAllDialogMsg.BackColor = Color.White
    End Sub

    Private Sub TxtBoxPrivateDialogMessage_LostFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxPrvDialogMsg.LostFocus
        If NoteMsgGo = True Then
        Else
            TxtBoxPrvDialogMsg.BackColor = Color.White
        End If
    End Sub
#End Region

#Region "Обработка ПОЛЯ ДИАЛОГОВОГО ОТВЕТА (получение фокуса)"
    ''' <summary>
    ''' Giving the stream box focus marks the new public messages as seen. TimerBlinkIncoming_Tick
    ''' stops only when both incoming flags are False.
    ''' </summary>
    Private Sub TxtBoxAllDialogSrteam_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxAllDialogSrteam.GotFocus
        IncominNewAllMsg = False
    End Sub

    Private Sub TxtBoxPrvDialogSrteam_GotFocus(sender As System.Object, e As System.EventArgs) Handles TxtBoxPrvDialogSrteam.GotFocus
        IncominNewPrvMsg = False
    End Sub

    ''' <summary>
    ''' Hovering moves focus into the box. That raises GotFocus, which clears the incoming flag
    ''' without a click.
    ''' </summary>
    Private Sub TxtBoxAllDialogSrteam_MouseEnter(sender As Object, e As EventArgs) Handles TxtBoxAllDialogSrteam.MouseEnter
        TxtBoxAllDialogSrteam.Focus()
    End Sub
    Private Sub TxtBoxPrvDialogSrteam_MouseEnter(sender As Object, e As EventArgs) Handles TxtBoxPrvDialogSrteam.MouseEnter
        TxtBoxPrvDialogSrteam.Focus()
    End Sub
    ''' <summary>
    ''' Hovering over an input box focuses it, and GotFocus then paints it LemonChiffon.
    ''' </summary>
    Private Sub TxtBoxAllDialogMsg_MouseEnter(sender As Object, e As EventArgs) Handles TxtBoxAllDialogMsg.MouseEnter
        TxtBoxAllDialogMsg.Focus()
    End Sub
    Private Sub TxtBoxPrvDialogMsg_MouseEnter(sender As Object, e As EventArgs) Handles TxtBoxPrvDialogMsg.MouseEnter
        TxtBoxPrvDialogMsg.Focus()
    End Sub
#End Region

#End Region


#Region "Обработка ПОЛЕЙ СИСТЕМНЫХ СООБЩЕНИЙ"

#Region "Таймер оживления кнопок ТЕЛА СООБЩЕНИЙ"
    ''' <summary>
    ''' Counts ticks after a send. On the third tick both send buttons are enabled again and the
    ''' count restarts. The timer is not stopped here, so while it is enabled it keeps re-enabling
    ''' the buttons every third tick.
    ''' </summary>
    Private Sub TimerBttMessageGOEnable_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBttMessageGOEnable.Tick
        intervalBttGOenable = intervalBttGOenable + 1
        If intervalBttGOenable = 3 Then
            BttAllDialogMsgGo.Enabled = True
            BttPrvDialogMsgGo.Enabled = True
            intervalBttGOenable = 0
        End If
    End Sub
#End Region

#Region "Автоматический опрос таблиц Сообщений сервера каждую минуту"
    ''' <summary>
    ''' The two tables are polled on separate counters. Each tick adds one, and at 60 the counter
    ''' resets and the server is asked for the highest MessNum. DataAdapter.Fill opens the shared
    ''' connection if it is closed and closes it again afterwards.
    ''' </summary>
    Private Sub TimerReadDialogs_Tick(sender As System.Object, e As System.EventArgs) Handles TimerReadDialogs.Tick

        AutoReadAllMsg = AutoReadAllMsg + 1
        If AutoReadAllMsg >= 60 Then
            AutoReadAllMsg = 0

            Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileStream.WriteLine(TimeString & "  Выполняем очередную попытку выяснить идэшник последней записи в таблице общего чата...")
            End Using
            Dim cmd As New MySqlCommand("SELECT MAX(`MessNum`) FROM `OpenStreamMessags`", SqlConnect)
            Dim dataAdpt As New MySqlDataAdapter(cmd)
            Dim kolvo As New DataTable
            Try
                dataAdpt.Fill(kolvo)
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Успешно.")
                End Using
            Catch
                ' On failure the counter is set to 45, so the next attempt comes 15 ticks later
                ' instead of 60. Exit Sub also skips the private-table check on this tick, so
                ' AutoReadPrvMsg does not advance.
                If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Не удалось выяснить номер последней записи в таблице общего чата. Повторная попытка через 15 секунд...")
                End Using
                AutoReadAllMsg = 45
                Exit Sub
            End Try

            ' MAX over an empty table returns one row holding NULL, which is counted as 0.
            If kolvo.Rows.Count > 0 AndAlso Not IsDBNull(kolvo(0)(0)) Then
                MsgAllNewId = kolvo(0)(0)
            Else
                MsgAllNewId = 0
            End If
            ' Only a higher maximum counts as new. For example, MsgAllOldId = 120 and a maximum of
            ' 125 sets the flag and reads the list, while 120 or lower does nothing. MsgAllOldId
            ' is not changed here.
            If MsgAllNewId > MsgAllOldId Then
                IncominNewAllMsg = True
                ReadAllMsgList()
            End If
        End If

        ' Same steps for PrivateStreamMessags, on its own counter.
        AutoReadPrvMsg = AutoReadPrvMsg + 1
        If AutoReadPrvMsg >= 60 Then
            AutoReadPrvMsg = 0

            Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileStream.WriteLine(TimeString & "  Выполняем очередную попытку выяснить идэшник последней записи в таблице Важных уведомлений...")
            End Using
            Dim cmd As New MySqlCommand("SELECT MAX(`MessNum`) FROM `PrivateStreamMessags`", SqlConnect)
            Dim dataAdpt As New MySqlDataAdapter(cmd)
            Dim kolvo As New DataTable
            Try
                dataAdpt.Fill(kolvo)
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Успешно.")
                End Using
            Catch
                If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Не удалось выяснить номер последней записи в таблице Важных уведомлений. Повторная попытка через 15 секунд...")
                End Using
                ' Same 15-tick retry as for the public table.
                AutoReadPrvMsg = 45
                Exit Sub
            End Try

            If kolvo.Rows.Count > 0 AndAlso Not IsDBNull(kolvo(0)(0)) Then
                MsgPrvNewId = kolvo(0)(0)
            Else
                MsgPrvNewId = 0
            End If
            ' A higher maximum sets the private incoming flag and reads the private list.
            If MsgPrvNewId > MsgPrvOldId Then
                IncominNewPrvMsg = True
                ReadPrvMsgList()
            End If
        End If
    End Sub
#End Region

#Region "Обработка Таймера МИГАНИЯ ИКОНКОЙ"
    ''' <summary>
    ''' TimerBlinkCounter runs through a 33-tick cycle. At ticks 10, 20 and 30 the tray shows
    ''' chat_new, if InboxTrayBlink is set. At 12, 22 and 32 the plain chat icon is restored, so
    ''' each blink lasts two ticks. TimerAudioCounter runs on its own and comes round every 300
    ''' ticks.
    ''' </summary>
    Private Sub TimerBlinkIncoming_Tick(sender As System.Object, e As System.EventArgs) Handles TimerBlinkIncoming.Tick
        TimerBlinkCounter = TimerBlinkCounter + 1
        TimerAudioCounter = TimerAudioCounter + 1

        Select Case TimerBlinkCounter
            Case 10, 20, 30
                If InboxTrayBlink = True Then
                    Me.NotifyIcon1.Icon = My.Resources.Resource1.chat_new
                    ' DoEvents lets the tray icon repaint before the handler continues.
                    Application.DoEvents()
                End If
            Case 12, 22, 32
                Me.NotifyIcon1.Icon = My.Resources.Resource1.chat
                Application.DoEvents()
        End Select

        If TimerAudioCounter = 300 Then
            TimerAudioCounter = 0
            If InboxAudioPlay = True Then
                Dim Player As New System.Media.SoundPlayer
                Player.Stream = My.Resources.Resource1.incomin_01
                Player.Play()
            End If
        End If

        ' The timer stops at the end of a cycle once the form is visible (WinStat True) and both
        ' incoming flags have been cleared by focusing the stream boxes.
        If TimerBlinkCounter > 32 And WinStat = True And IncominNewAllMsg = False And IncominNewPrvMsg = False Then
            TimerBlinkIncoming.Enabled = False
        End If

        ' After the first full cycle following startup, while ReadAllListOneChek is still True
        ' from Load, both first-read flags are cleared and the timer stops. From then on the tab
        ' handler selects new text.
        If TimerBlinkCounter > 32 And ReadAllListOneChek = True Then
            ReadAllListOneChek = False
            ReadPrvListOneChek = False
            TimerBlinkIncoming.Enabled = False
        End If

        ' The reset comes after the checks above, so they still see the value 33.
        If TimerBlinkCounter > 32 Then
            TimerBlinkCounter = 0
        End If
    End Sub
#End Region

#End Region


#Region "Обработка ПОЛЯ СЧЕТЧИКОВ ОТОБРАЖЕНИЯ ВОЗМОЖНОГО НЕввода"

#Region "Обработка ПОЛЕЙ ВВОДА"
    ''' <summary>
    ''' The label shows how many characters remain out of 1000. For example, 37 typed characters
    ''' show 963. The label is hidden while the box is empty.
    ''' </summary>
    Private Sub TxtBoxOpenDialogMessage_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBoxAllDialogMsg.TextChanged
        If Len(TxtBoxAllDialogMsg.Text) > 0 Then
            LblCounterAll.Visible = True
        Else
            LblCounterAll.Visible = False
        End If
        LblCounterAll.Text = 1000 - Len(TxtBoxAllDialogMsg.Text)
    End Sub
    Private Sub TxtBoxPrivateDialogMessage_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtBoxPrvDialogMsg.TextChanged
        If Len(TxtBoxPrvDialogMsg.Text) > 0 Then
            LblCounterPrivate.Visible = True
        Else
            LblCounterPrivate.Visible = False
        End If
        LblCounterPrivate.Text = 1000 - Len(TxtBoxPrvDialogMsg.Text)
    End Sub
#End Region

#Region "Кнопка обновления информации как все"
    Private Sub BttWhoIsOnLine_Click(sender As System.Object, e As System.EventArgs) Handles BttWhoIsOnLine.Click
        WhoIsOnLine()
    End Sub
#End Region


#End Region

#Region "ESC and No Pressed"
    ''' <summary>
    ''' Closing goes through FormChat_FormClosing, which either hides the form to the tray or exits,
    ''' depending on StopTrayMin.
    ''' </summary>
    Private Sub BttESC_Click(sender As System.Object, e As System.EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

#End Region

#Region "Таб-контрол Диалога приема-передачи сообщений SelectedIndexChanged"

    ''' <summary>
    ''' Each tab sets which buttons Enter and Esc press. On the two message tabs, once the first
    ''' read is over, the newest text is selected and scrolled into view. For example, 800
    ''' characters with NewMsgAllLenght = 50 selects characters 750 to 799. Opening either message
    ''' tab also stops the blink timer.
    ''' </summary>
    Private Sub TabCtrlMsgSystm_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabCtrlMsgSystm.SelectedIndexChanged

        If TabCtrlMsgSystm.SelectedIndex = 0 Then
            If ReadAllListOneChek = False Then
                StringLen = TxtBoxAllDialogSrteam.Text.Length
                TxtBoxAllDialogSrteam.Select(StringLen - NewMsgAllLenght, NewMsgAllLenght)
                TxtBoxAllDialogSrteam.ScrollToCaret()
                ' Focusing the form and then the box makes the selection visible and raises
                ' GotFocus, which clears the incoming flag.
                Me.Focus()
                TxtBoxAllDialogSrteam.Focus()
            End If
            Me.AcceptButton = BttAllDialogMsgGo
            Me.CancelButton = BttESC
            Me.TimerBlinkIncoming.Enabled = False
        End If
        If TabCtrlMsgSystm.SelectedIndex = 1 Then
            If ReadPrvListOneChek = False Then
                StringLen = TxtBoxPrvDialogSrteam.Text.Length
                TxtBoxPrvDialogSrteam.Select(StringLen - NewMsgPrvLenght, NewMsgPrvLenght)
                TxtBoxPrvDialogSrteam.ScrollToCaret()
                Me.Focus()
                TxtBoxPrvDialogSrteam.Focus()
            End If


            Me.AcceptButton = BttPrvDialogMsgGo
            Me.CancelButton = BttESC
            Me.TimerBlinkIncoming.Enabled = False
        End If

        ' On the online tab Enter refreshes the list. On the settings tab Enter saves and Esc
        ' reverts.
        If TabCtrlMsgSystm.SelectedIndex = 2 Then
            Me.AcceptButton = BttWhoIsOnLine
            Me.CancelButton = BttESC
        End If

        If TabCtrlMsgSystm.SelectedIndex = 3 Then
            Me.AcceptButton = BttSetOK
            Me.CancelButton = BttSetESC
        End If
    End Sub
#End Region

#Region "Кнопка Отправить сообщение о текущих событиях - Важные уведомления"
    ''' <summary>
    ''' Sending a notification takes two clicks. While NoteMsgGo is False, the input text is checked
    ''' as a password, and a match sets NoteMsgGo, colours the box Bisque and clears it. The next
    ''' click sends the text and resets NoteMsgGo, so every notification needs the password again.
    ''' </summary>
    Private Sub BttPrvDialogMsgGo_Click(sender As System.Object, e As System.EventArgs) Handles BttPrvDialogMsgGo.Click

        If NoteMsgGo = False Then
            Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileStream.WriteLine(TimeString & "  Выполняем попытку сверить пароль для доступа к отправке уведомлений...")
            End Using
            ' BINARY makes the comparison byte for byte, so case must match exactly. COUNT(*)
            ' always returns one row, which the check below reads.
            Dim cmd As New MySqlCommand("SELECT COUNT(*) FROM `UserCheck` WHERE `UserPass` = BINARY @UserPass", SqlConnect)
            cmd.Parameters.AddWithValue("@UserPass", TxtBoxPrvDialogMsg.Text)
            Dim dataAdpt As New MySqlDataAdapter(cmd)
            Dim kolvo As New DataTable
            Try
                dataAdpt.Fill(kolvo)
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Успешно.")
                End Using
            Catch
                If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Не удалось сверить пароль для доступа к отправке уведомлений...")
                End Using

                ' The error is shown in the stream box, and the caret is moved to its end so it
                ' stays in view.
                TxtBoxPrvDialogSrteam.Text = TxtBoxPrvDialogSrteam.Text & vbCrLf & vbCrLf &
                    "Ошибка подключения к серверу системы сообщений." & vbCrLf
                StringLen = TxtBoxPrvDialogSrteam.Text.Length
                TxtBoxPrvDialogSrteam.Select(StringLen, 0)
                TxtBoxPrvDialogSrteam.ScrollToCaret()
                Exit Sub

            End Try

            If kolvo(0)(0) > 0 Then

                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Пароль введен верно. Получен доступ к отправке уведомлений...")
                End Using

                NoteMsgGo = True
                TxtBoxPrvDialogMsg.BackColor = Color.Bisque
                TxtBoxPrvDialogMsg.Text = ""
            Else
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Пароль введен не верно. Отказано в доступе к отправке уведомлений...")
                End Using
            End If
            ' Returns after the password check, so the same click never also sends.
            Exit Sub
        End If


        If NoteMsgGo = True Then
            ' NoteMsgGo is cleared before sending, so the failure and empty-text paths also need
            ' the password again.
            NoteMsgGo = False
            TxtBoxPrvDialogMsg.BackColor = Color.White
            BttPrvDialogMsgGo.Enabled = False

            If TxtBoxPrvDialogMsg.Text <> "" Then
                vBody = TxtBoxPrvDialogMsg.Text
                Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileStream.WriteLine(TimeString & "  Выполняем попытку отправки новой записи в таблицу Важных уведомлений...")
                End Using
                Dim Comm As New MySqlCommand("INSERT INTO `PrivateStreamMessags`(`MessOU`,`MessAutor`," &
                   "`MessBody`,`MessDate`,`MessTime`) VALUES(@MessOU,@MessAutor,@MessBody,CURDATE(),CURTIME())", SqlConnect)
                Comm.Parameters.AddWithValue("@MessOU", vNameOU)
                Comm.Parameters.AddWithValue("@MessAutor", vAutor)
                Comm.Parameters.AddWithValue("@MessBody", vBody)
                Try
                    SqlConnect.Open()
                    Comm.ExecuteNonQuery()
                    SqlConnect.Close()
                    Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileStream.WriteLine(TimeString & "  Успешно...")
                    End Using
                Catch
                    If SqlConnect.State = ConnectionState.Open Then SqlConnect.Close()
                    TxtBoxPrvDialogSrteam.AppendText(vbCrLf & vbCrLf & "ОШИБКА... Сообщение не отправлено...")
                    Using LogFileStream As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogFileStream.WriteLine(TimeString & "  Не удалось отправить сообщение в таблицу Важных уведомлений...")
                    End Using
                    ' The input keeps its text, but NoteMsgGo is already False, so the next click
                    ' checks that text as a password.
                    BttPrvDialogMsgGo.Enabled = True
                    Exit Sub
                End Try

            Else
                If TxtBoxPrvDialogMsg.Text = "" Then
                    BttPrvDialogMsgGo.Enabled = True
                    MsgBox("Не отправляю пустые сообщения.", MsgBoxStyle.Information, "Система сообщений")
                    Exit Sub
                End If
            End If

            ' The private list is read again after the send. The send button stays disabled until
            ' TimerBttMessageGOEnable enables it.
            ReadPrvMsgList()

            TxtBoxPrvDialogMsg.Text = ""
            TxtBoxPrvDialogMsg.Focus()
            TimerBttMessageGOEnable.Enabled = True
            ' An empty stream after re-reading is treated as an error. A message is placed in the
            ' input box, ErrorMsgRead is set and the list is read once more.
            If TxtBoxPrvDialogSrteam.Text = "" Then
                TxtBoxPrvDialogMsg.Text = "Произошла непредвиденная ошибка при отправке сообщения." &
                    " Попробуйте перезапустить чат." & vbCrLf & "Система сообщений"
                ErrorMsgRead = True
                ReadPrvMsgList()
            End If
            ' Reset because the list was just read, which pushes the next poll back a full 60
            ' ticks.
            AutoReadPrvMsg = 0
        End If

    End Sub
#End Region

End Class
