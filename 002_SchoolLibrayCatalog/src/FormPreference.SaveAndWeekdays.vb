Imports System.IO
Imports System.Text
Partial Public Class FormPreference
    Inherits System.Windows.Forms.Form

#Region "Обработчики событий"
    ''' <summary>
    ''' Validates the PIN choices, writes any typed PIN to slf02.slf, and then either applies the
    ''' defaults when SetDfltVal is 0 or copies every control back into the settings variables. The
    ''' latter path saves them through ProcSaveSet and closes the form.
    ''' </summary>
    Private Sub BttOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttOK.Click
        ' While the settings are checked and saved the form accepts no clicks, so each exit path
        ' below sets Enabled back to True before it leaves.
        Me.Enabled = False
        ProcNameOU()

        ' The three PIN checks run in order, and the first one that matches returns. Each check
        ' opens tab index 1, colours the PIN box coral and re-enables the form, so nothing has
        ' been saved yet when the user is sent back.
        If RBttModeAccess.Checked = True And TextBoxPIN.Text = "" Then             'Если выбран вариант работы с паролем, но сам пароль не введен
            MsgBox("Для выбранного режима (вход в программу по паролю) необходимо" & " установить сам пароль.", vbInformation, "Школьная БИБЛИОТЕКА")
            TabPref.SelectedIndex = 1
            TextBoxPIN.BackColor = Color.LightCoral
            TextBoxPIN.Focus()
            Me.Enabled = True
            Exit Sub
        End If

        ' This is the mode where viewing is protected as well. Later in this method it maps to
        ' DtbsSeeAll = False and DtbEditAll = False.
        If RBttPinUseYes.Checked = True And TextBoxPIN.Text = "" Then             'Если выбран вариант защиты ПИН-кодом, однако сам ПИН-код пустой
            MsgBox("Выбран функционал защиты от чтения и редактирования данных с использованием" & " ПИН-кода. Однако сам ПИН-код не введен." & vbNewLine & vbNewLine & _
                   "Введите в текстовое поле желаемый ПИН-код.", vbInformation, "Школьная БИБЛИОТЕКА")
            TabPref.SelectedIndex = 1
            TextBoxPIN.BackColor = Color.LightCoral
            TextBoxPIN.Focus()
            Me.Enabled = True
            Exit Sub
        End If

        ' If no PIN is chosen but database editing is unchecked, a PIN is still required. This
        ' state is saved further down with PinsUseYes = True and only editing locked.
        If RBttPinUseNo.Checked = True And ChkBoxDtbEditAll.Checked = False And TextBoxPIN.Text = "" Then             'Если выбран вариант защиты от редактирования, но пустой пароль
            MsgBox("Выбран функционал защиты от редактирования данных с использованием" & " ПИН-кода. Однако сам ПИН-код не введен." & vbNewLine & vbNewLine & _
                   "Введите в текстовое поле желаемый ПИН-код.", vbInformation, "Школьная БИБЛИОТЕКА")
            TabPref.SelectedIndex = 1
            TextBoxPIN.BackColor = Color.LightCoral
            TextBoxPIN.Focus()
            Me.Enabled = True
            Exit Sub
        End If

        ' The load handler reads the first line of slf02.slf back as the PIN. An empty box leaves
        ' the file as it was, and the file is written before the default check so the PIN is kept
        ' on both paths.
        If Not TextBoxPIN.Text = "" Then                             'Если введен ПИН-код, который не передается в процедуру загрузки настроек то сохраняем его принудительно
            UserPinVal = TextBoxPIN.Text
            Using sv = New StreamWriter(SetFilePth & "slf02.slf", False, Encoding.UTF8)
                sv.WriteLine(UserPinVal)                'Доопределяем файл наличием переменной настройки (исключение ошибки загрузки)
                sv.Close()
            End Using
        End If


        ' SetDfltVal is kept by the change handlers as the number of settings that differ from
        ' their defaults. At 0 the defaults are applied instead of reading controls, and the rest
        ' of this method is skipped. FormPreferenceOpen is cleared first so that any handler
        ' firing during the reset neither counts nor logs.
        If SetDfltVal = 0 Then                  'Задание любых настроек путем загрузки из файла настроек настройки по умолчанию
            FormPreferenceOpen = False
            ProcSetDefault()
            ProcNameOU()
            Me.Enabled = True                   ' Mono ignores Close on a disabled form.
            Me.Close()
            Exit Sub
        End If

        '#Задание настроек в ведении журнала событий
        LogEnabled = ChkBoxLogOnOff.Checked
        ' These are the same day counts that the load handler decodes. With the cleanup box
        ' unchecked all three radios are cleared, so the value falls through to 0.
        If RBttLogClrDay.Checked = True Then
            LogClrTerm = 1
        ElseIf RBttLogClrWeek.Checked = True Then
            LogClrTerm = 7
        ElseIf RBttLogClrMoon.Checked = True Then
            LogClrTerm = 30
        Else
            LogClrTerm = 0
        End If

        ' If the limit box is unchecked, all five radios have been cleared by its handler, so
        ' LogFileMax becomes 0, which load reads as no limit.
        If RBttLogMax03.Checked = True Then
            LogFileMax = 3
        ElseIf RBttLogMax05.Checked = True Then
            LogFileMax = 5
        ElseIf RBttLogMax10.Checked = True Then
            LogFileMax = 10
        ElseIf RBttLogMax50.Checked = True Then
            LogFileMax = 50
        ElseIf RBttLogMax100.Checked = True Then
            LogFileMax = 100
        Else
            LogFileMax = 0
        End If

        ' Together the two lines set SrvConnect to the Yes radio's state. A switch that was
        ' refused for incomplete institution data has already moved the choice back to No.
        If RBttSrvCnctYes.Checked = True Then SrvConnect = True   'Использование подключения к серверу
        If RBttSrvCnctYes.Checked = False Then SrvConnect = False

        AutoUpdate = RdBttAutoUpdateON.Checked      'Автоматическое обновление (проверка обновлений из сети)

        ' Each of the four access states sets the flags that the load handler matches on. Example:
        ' no PIN with editing unchecked gives ModeAccess False, DtbsSeeAll True and DtbEditAll
        ' False, which load restores by checking RBttPinUseNo and clearing the edit box. If no
        ' access radio is checked, all four flags keep their old values.
        If RBttPinUseNo.Checked = True And ChkBoxDtbEditAll.Checked = True Then                       'Задание настроек доступа
            ModeAccess = False : PinsUseYes = False : DtbsSeeAll = True : DtbEditAll = True
        ElseIf RBttPinUseNo.Checked = True And ChkBoxDtbEditAll.Checked = False Then
            ModeAccess = False : PinsUseYes = True : DtbsSeeAll = True : DtbEditAll = False
        ElseIf RBttPinUseYes.Checked = True Then
            ModeAccess = False : PinsUseYes = True : DtbsSeeAll = False : DtbEditAll = False
        ElseIf RBttModeAccess.Checked = True Then
            ModeAccess = True : PinsUseYes = True : DtbsSeeAll = True : DtbEditAll = True
        End If

        SetEditAll = RBttPrefEditAll.Checked
        ' SetDefault is evaluated only after the access flags above have been assigned.
        DefSetAcсs = SetDefault()                       'Настройки доступа по умолчанию

        ' The first checked option wins. Modes 21 and 22 restart RmnDlgDate at today on every
        ' save, and load shows that date after «начиная с». With no option checked, RmnDlgMode
        ' keeps its previous value.
        If ChkBoxReminderOff.Checked = True Then                        'Задание настроек напоминания о возврате
            RmnDlgMode = 0
        ElseIf ChkBoxReminderStartProg.Checked = True Then
            RmnDlgMode = 11
        ElseIf RBttOneWeekly.Checked = True Then
            RmnDlgMode = 21 : RmnDlgDate = Today
        ElseIf RBttOneMoon.Checked = True Then
            RmnDlgMode = 22 : RmnDlgDate = Today
        ElseIf RBttWeklyDayPN.Checked = True Then
            RmnDlgMode = 31
        ElseIf RBttWeklyDayVT.Checked = True Then
            RmnDlgMode = 32
        ElseIf RBttWeklyDaySR.Checked = True Then
            RmnDlgMode = 33
        ElseIf RBttWeklyDayCh.Checked = True Then
            RmnDlgMode = 34
        ElseIf RBttWeklyDayPT.Checked = True Then
            RmnDlgMode = 35
        ElseIf RBttWeklyDaySB.Checked = True Then
            RmnDlgMode = 36
        End If

        '#Корпуса колледжа
        If RBttKrpsKlv01.Checked = True Then
            ' If no radio is checked, KorpsKolvo keeps its old value. Load needs 1 to 4 to select
            ' a button.
            KorpsKolvo = 1
        ElseIf RBttKrpsKlv02.Checked = True Then
            KorpsKolvo = 2
        ElseIf RBttKrpsKlv03.Checked = True Then
            KorpsKolvo = 3
        ElseIf RBttKrpsKlv04.Checked = True Then
            KorpsKolvo = 4
        End If

        Hrnl01Name = TxBoxKorpKlv01.Text
        Hrnl02Name = TxBoxKorpKlv02.Text
        Hrnl03Name = TxBoxKorpKlv03.Text
        Hrnl04Name = TxBoxKorpKlv04.Text

        ' The file is rewritten whole, with four lines in the order load reads them into
        ' TxBoxKorpKlv01 to 04. Empty names are written as empty lines, so the line positions stay
        ' the same.
        Using sw3 = New StreamWriter(SetFilePth & "slf37.slf", False, Encoding.UTF8)     'Полное наполнение файла настроек по имеющимся переменным настройки
            sw3.WriteLine(Hrnl01Name)
            sw3.WriteLine(Hrnl02Name)
            sw3.WriteLine(Hrnl03Name)
            sw3.WriteLine(Hrnl04Name)
            sw3.Close()
        End Using
        '#Заметки в блокноте (напоминания в форме)
        If RBttTimNoteAlarm1.Checked = True Then
            ' With no radio checked the value is 0, which load shows as the alarm box unchecked.
            MyNotesTim = 1
        ElseIf RBttTimNoteAlarm3.Checked = True Then
            MyNotesTim = 3
        ElseIf RBttTimNoteAlarm5.Checked = True Then
            MyNotesTim = 5
        Else
            MyNotesTim = 0
        End If
        If ChkBoxTimNoteAlarmOld.Checked = True Then MyNotesOld = True Else MyNotesOld = False

        ' The program and city timers both use 0, 3, 5 or 10, matching the cases load can show.
        ' Any other state saves 0.
        If RBttMsgPrgrm3.Checked = True Then                        'Программное уведомление о событиях
            MsgProgTim = 3
        ElseIf RBttMsgPrgrm5.Checked = True Then
            MsgProgTim = 5
        ElseIf RBttMsgPrgrm10.Checked = True Then
            MsgProgTim = 10
        Else
            MsgProgTim = 0
        End If

        If RBttMsgCity3.Checked = True Then
            MsgCityTim = 3
        ElseIf RBttMsgCity5.Checked = True Then
            MsgCityTim = 5
        ElseIf RBttMsgCity10.Checked = True Then
            MsgCityTim = 10
        Else
            MsgCityTim = 0
        End If
        If RBttLiteryLine.Checked = True Then LitersLine = True Else LitersLine = False

        '#Сохраняем полученные настройки в файлы настроек и вызываем обновление меню
        ProcSaveSet()
        ' ProcSaveSet runs only after every settings variable above has been assigned.
        ProcMnuItemChecked()

        ' Pending UI messages are processed before the modal box appears.
        System.Windows.Forms.Application.DoEvents()
        ' SetPrgRebt is set only on the access-mode path. Every other save just shows the general
        ' notice that some settings need a restart.
        If RBttModeAccess.Checked = True Then       'Сообщаем о необходимости перезапуска
            MsgBox("Для вступления новых параметров в силу необходимо перезапустить программу.", vbInformation, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then                                   'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Для принятия всех настроек требуется перезапуск...")
                End Using
            End If
            SetPrgRebt = True 'Это для заставки, чтобы она не показала свое окно при рестарте программы. Зачем ей его показывать, когда пользователь
            'только что ввел ПИН?
        Else
            MsgBox("Обратите внимание:" & vbNewLine & "некоторые параметры вступят в силу только после перезапуска программы.", vbInformation, "Школьная БИБЛИОТЕКА")
        End If
        ' LogEnabled has already been reassigned from the checkbox, so this line is written only
        ' if logging is on after the save.
        If LogEnabled = True Then                                   'Записываем в лог событий
            Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                sv.WriteLine(TimeString & "  Настройки программы успешно сохранены.")
            End Using
        End If
        ' The form is re-enabled before Close, as on the defaults path.
        Me.Enabled = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' The weekday handlers only write a log line while the form is open and logging is on. They
    ''' never change SetDfltVal, so picking a day does not by itself enable the reset button.
    ''' </summary>
    Private Sub RBttWeklyDayPN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDayPN.CheckedChanged
        If RBttWeklyDayPN.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждый понедельник.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttWeklyDayVT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDayVT.CheckedChanged
        If RBttWeklyDayVT.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждый вторник.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttWeklyDaySR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDaySR.CheckedChanged
        If RBttWeklyDaySR.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждую среду.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttWeklyDayCh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDayCh.CheckedChanged
        If RBttWeklyDayCh.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждый четверг.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttWeklyDayPT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDayPT.CheckedChanged
        If RBttWeklyDayPT.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждую пятницу.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saturday is the last weekday option, code 36 on save. No Sunday radio exists, so load can
    ''' select at most the six days 31 to 36.
    ''' </summary>
    Private Sub RBttWeklyDaySB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttWeklyDaySB.CheckedChanged
        If RBttWeklyDaySB.Checked Then
            If LogEnabled = True And FormPreferenceOpen = True Then                                               'Записываем в лог событий
                Using sv = New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    sv.WriteLine(TimeString & "  Напоминать о существующих задолженностях каждую субботу.")
                End Using
            End If
        End If
    End Sub
#End Region

End Class
