' Handles the main form's menu clicks for the Edit, user settings, program mode and Lists menus.
' Most handlers follow one pattern. While the lockout flag FrmSetBlck is set, they refuse with a
' message. Otherwise they open the target form directly, or, when PinsUseYes is on, store the
' target's name in FrmOpnAcss and open an access form instead, disabling this form first. The
' handlers pass information to other forms only through shared flags such as ModeAccessEdit,
' ModeReadOnlyEdit, ModeSeeAllEdit, vModeFormBooksObmen and RetrnState, each set before the form
' is shown. Toolbar choices are saved through ProcSaveSet, and center mode is marked by a file
' under SetFilePth.
Imports System.IO
Imports System.Data.OleDB
Imports System.Data.Sql
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports unvell.ReoGrid.Formula
Imports unvell.ReoGrid.Print
Imports unvell.ReoGrid.Data
Imports unvell.ReoGrid.Utility
Imports unvell.ReoGrid.Graphics

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

#Region "1_UseXnsDbExPrPr... Пользовательская информация"

    '++ 1.2. Пользовательские переменные 

#End Region

#Region "1_UseXnsDbExPrMn. Кнопки меню 'Правка' (Сброс, Подключение к серверу)"

    '++ 1.7.1. Нажatие кнопка "Полный сброс программы (удаление файла базы)"
    Private Sub mnuFullProgReset_Click(sender As System.Object, e As System.EventArgs) Handles mnuFullProgReset.Click

        'Лог-файл
        If LogEnabled = True Then 
            ' The writer opens LogFilePth in append mode with UTF-8, and the Using block closes it
            ' after the single line, so every other logging block in this file can reopen the same
            ' file.
            Using LogFileCrtINI As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileCrtINI.WriteLine(TimeString & "  " & "Попытка полного сброса программы к исходному состоянию...")
            End Using
        End If

        'Создание резервного файла базы данных
        ResCopyDB()
        ' DeleteDB is read right after ResCopyDB runs; when it is False the handler leaves before
        ' the lockout check or the confirmation prompt, so nothing is reset and only the attempt
        ' line is logged.
        If DeleteDB = False Then
            'Выход, если сохранение не выполнено
            Exit Sub
        End If

        'Проверка блокировки
        If FrmSetBlck = True Then
            ' The retry time shown is the lock time FrmSetBlTm plus three minutes; for example, a
            ' lock set at 10:00 prints 10:03. The same message and arithmetic appear in every
            ' lockout check below.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "ДОСТУП ЗАПРЕЩЕН!")
            Exit Sub
        End If

        ' Holds the user's answer to a Critical-icon prompt with Yes and No buttons; only Yes
        ' continues toward the reset.
        Dim ProgResSnBxAns As MsgBoxResult 'результат ответа
        ProgResSnBxAns = MsgBox("ВНИМАНИЕ!" & vbNewLine &
                                "Если Вы продолжите состояние программы будет возвращено к первоисходному состоянию:" & vbNewLine &
                                " - Рабочий файл базы данных будет полностью очищен," & vbNewLine &
                                " - Настройки программы будут сброшены к дефолтным." & vbNewLine & vbNewLine &
                                "Однако нынешний файл Базы данных будет зарезервирован и останется доступным для последующего подключения к оболочке." & vbNewLine & vbNewLine &
                                "Продолжить?",
                                MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
        If ProgResSnBxAns = MsgBoxResult.Yes Then
            ' The flag is set before the PIN branch, so it is already True when FormAccsSet opens
            ' as well as when ProcReset runs here.
            vProgFullReset = True

            'Если включено использование пинкодов проверка доступа
            If PinsUseYes = True Then
                'Ограничение доступа
                Me.Enabled = False
                ' With PINs in use, the reset is handed to FormAccsSet and this handler returns at
                ' once, so the completion log line at the end is written only on the path that
                ' calls ProcReset directly.
                FormAccsSet.Show(Me)
                FormAccsSet.Activate()
                Exit Sub

            Else
                'Запуск процедуры очистки
                ProcReset()
            End If

        ElseIf ProgResSnBxAns = MsgBoxResult.No Then
            ' On No the handler returns with vProgFullReset unchanged, leaving only the attempt
            ' line in the log.
            Exit Sub
        End If

        'Лог-файл
        If LogEnabled = True Then
            ' Reached only after ProcReset has run directly, because both the PIN path and the No
            ' answer return earlier.
            Using LogFileCrtINI As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileCrtINI.WriteLine(TimeString & "  " & "Сброс программы к исходному состоянию выполнен.")
            End Using
        End If

    End Sub

#End Region
#Region "1_UseXnsDbExPrSet.2 или 3. Кнопки меню 'Правка'"

    '++ 1.2.3.1 Кнопка "Правка - Редактирование с ПИН-кодом" - и быстрая кнопка
    Private Sub mnuModeAccessPas_Click(sender As System.Object, e As System.EventArgs) Handles mnuModeAccessPas.Click

        'Переключатель состояния
        ModeAccessEdit = True

        'Вывод окна настройки
        Me.Enabled = False
        ' Disabling this form before showing the preferences window with Me as owner keeps the
        ' main window from taking input while that window is open; nothing in this file enables it
        ' again.
        FormPreference.Show(Me)
        FormPreference.Activate()

    End Sub

    '++ 1.2.3.2 Кнопка "Правка - Редактирование без ПИН-кода"
    Private Sub mnuModeAccessNoPas_Click(sender As System.Object, e As System.EventArgs) Handles mnuModeAccessNoPas.Click

        'Переключатель состояния
        ModeAccessEdit = True

        'Вывод окна настройки
        Me.Enabled = False
        ' Same steps as the PIN variant above: it sets ModeAccessEdit and opens FormPreference,
        ' with no lockout or PIN check in this handler.
        FormPreference.Show(Me)
        FormPreference.Activate()

    End Sub

    '++ 1.2.3.3 Кнопка "Правка - Только чтение и печать с ПИН_кодом"
    Private Sub mnuModeEditPin_Click(sender As System.Object, e As System.EventArgs) Handles mnuModeEditPin.Click

        'Переключатель состояния
        ModeReadOnlyEdit = True

        'Вывод окна настройки
        Me.Enabled = False
        ' ModeReadOnlyEdit is the only state changed here before FormPreference opens directly.
        FormPreference.Show(Me)
        FormPreference.Activate()

    End Sub

    '++ 1.2.3.3 Кнопка "Правка - Только чтение и печать без ПИН_кодом"
    Private Sub mnuModeEditNoPin_Click(sender As System.Object, e As System.EventArgs) Handles mnuModeEditNoPin.Click

        'Переключатель состояния
        ModeReadOnlyEdit = True

        'Проверка блокировки
        If FrmSetBlck = True Then
            ' ModeReadOnlyEdit was set above this check, so it stays True even when the handler
            ' returns here because of the lockout.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Three cases choose the window. With PINs off, preferences open at once. With PINs on and
        ' SetEditAll False, FormAccsSet asks for a PIN first. With PINs on and SetEditAll True,
        ' preferences open without asking.
        If PinsUseYes = False Then
            Me.Enabled = False
            FormPreference.Show(Me)
            FormPreference.Activate()

        ElseIf PinsUseYes = True And SetEditAll = False Then
            Me.Enabled = False
            FormAccsSet.Show(Me)
            FormAccsSet.Activate()

        ElseIf PinsUseYes = True And SetEditAll = True Then
            Me.Enabled = False
            FormPreference.Show(Me)
            FormPreference.Activate()

        End If

    End Sub

    '++ 1.2.3.2 Кнопка "Правка - Просмотр всех записей с ПИН-кодом" - и быстрая кнопка
    Private Sub mnuDtbSeePin_Click(sender As System.Object, e As System.EventArgs) Handles mnuDtbSeePin.Click

        'Переключатель состояния
        ModeSeeAllEdit = True

        'Вывод окна настройки
        Me.Enabled = False
        ' Sets ModeSeeAllEdit and opens FormPreference directly, with no lockout or PIN check.
        FormPreference.Show(Me)
        FormPreference.Activate()

    End Sub

    '++ 1.2.3.4 Кнопка "Доступ - Просмотр всех записей без ПИН-кодом"
    Private Sub mnuDtbSeeNoPin_Click(sender As System.Object, e As System.EventArgs) Handles mnuDtbSeeNoPin.Click

        'Переключатель состояния
        ModeSeeAllEdit = True

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Same three-way choice as the read-only handler: FormAccsSet is shown only when PINs are
        ' on and SetEditAll is False.
        If PinsUseYes = False Then
            Me.Enabled = False
            FormPreference.Show(Me)
            FormPreference.Activate()

        ElseIf PinsUseYes = True And SetEditAll = False Then
            Me.Enabled = False
            FormAccsSet.Show(Me)
            FormAccsSet.Activate()

        ElseIf PinsUseYes = True And SetEditAll = True Then
            Me.Enabled = False
            FormPreference.Show(Me)
            FormPreference.Activate()

        End If

    End Sub

#End Region
#Region "1_UseXnsDbExPrSetPvt. Кнопки меню 'Пользовательские настройки'"

    '++ 1.2.3.6.1 Кнопка "Малые кнопки"
    Private Sub MnuTPanSmall_Click(sender As System.Object, e As System.EventArgs) Handles mnuTPanSmall.Click

        'Управление меню
        mnuTPanSmall.Enabled = False
        ' The two size items are kept mutually exclusive; the item for the size just chosen is
        ' disabled so it cannot be picked again, and the other is enabled.
        mnuTPanLarge.Enabled = True

        'Переключение переменных
        ToolPanSiz = "small"

        'Включение / отключение рабочих панелей
        TPanLargeSdw.Visible = False
        ' Only one toolbar is visible and enabled at a time; after the swap, PanInfoLocation moves
        ' the bottom panel to fit the new toolbar height.
        TPanLargeSdw.Enabled = False
        TPanSmallSdw.Visible = True
        ' ProcSaveSet writes the new ToolPanSiz only while ImgPanStrt is False; when it is True
        ' the change affects the window but is not saved.
        TPanSmallSdw.Enabled = True

        'Перемещение нижней рабочей панели 
        PanInfoLocation()

        'Запись в файл
        If ImgPanStrt = False Then
            'Запись пользовательских настроек
            ProcSaveSet()
        End If

    End Sub

    '++ 1.2.3.6.1 Кнопка "Большие кнопки"
    Private Sub MnuTPanLarge_Click(sender As System.Object, e As System.EventArgs) Handles mnuTPanLarge.Click

        'Управление меню
        mnuTPanLarge.Enabled = False
        ' Mirror of the small-buttons handler, storing "large" in ToolPanSiz and swapping which
        ' toolbar is visible.
        mnuTPanSmall.Enabled = True

        'Переключение переменных
        ToolPanSiz = "large"

        'Включение / отключение рабочих панелей
        TPanSmallSdw.Visible = False
        ' The small toolbar is hidden and disabled before the large one is shown, so the two never
        ' appear together.
        TPanSmallSdw.Enabled = False
        TPanLargeSdw.Visible = True
        TPanLargeSdw.Enabled = True

        'Перемещение нижней рабочей панели 
        PanInfoLocation()

        'Запись в файл
        If ImgPanStrt = False Then
            'Запись пользовательских настроек
            ProcSaveSet()
        End If

    End Sub

    '++ 1.2.3.6.2 Кнопка "Показывать под окном"
    Private Sub MnuTPanSeeOn_Click(sender As System.Object, e As System.EventArgs) Handles mnuTPanSeeOn.Click

        'Управление меню
        mnuTPanSeeOn.Enabled = False
        ' The On and Off items swap enabled states, so only the opposite action can be chosen
        ' next.
        mnuTPanSeeOff.Enabled = True

        'Переключение переменных
        ToolPanVis = True

        'Переключение переменных
        If ToolPanSiz = "small" Then
            ' The toolbar restored follows the stored ToolPanSiz; for example, "small" shows
            ' TPanSmallSdw and enables the Large item so the user can switch. Any other value of
            ' ToolPanSiz shows neither toolbar.
            mnuTPanLarge.Enabled = True
            TPanSmallSdw.Visible = True
            TPanSmallSdw.Enabled = True
        ElseIf ToolPanSiz = "large" Then
            mnuTPanSmall.Enabled = True
            TPanLargeSdw.Visible = True
            TPanLargeSdw.Enabled = True
        End If

        'Перемещение нижней рабочей панели 
        PanInfoLocation()

        'Запись в файл
        If ImgPanStrt = False Then
            'Запись пользовательских настроек
            ProcSaveSet()
        End If

    End Sub

    '++ 1.2.3.6.2 Кнопка "Убрать под окно"
    Private Sub MnuTPanSeeOff_Click(sender As System.Object, e As System.EventArgs) Handles mnuTPanSeeOff.Click

        'Управление меню
        mnuTPanSeeOff.Enabled = False
        ' Both size items are disabled while the toolbar is hidden; the show handler enables only
        ' the one that matches ToolPanSiz.
        mnuTPanSeeOn.Enabled = True

        'Включение / отключение рабочих панелей
        mnuTPanLarge.Enabled = False
        mnuTPanSmall.Enabled = False

        'Переключение переменных
        ToolPanVis = False

        'Включение / отключение рабочих панелей
        TPanSmallSdw.Visible = False
        ' Both toolbars are hidden whatever ToolPanSiz holds, and ToolPanSiz itself is left
        ' unchanged so the show handler can restore the same size.
        TPanSmallSdw.Enabled = False
        TPanLargeSdw.Visible = False
        TPanLargeSdw.Enabled = False

        'Перемещение нижней рабочей панели 
        PanInfoLocation()

        'Запись в файл
        If ImgPanStrt = False Then
            'Запись пользовательских настроек
            ProcSaveSet()
        End If

    End Sub

#End Region
#Region "1_UseXnsDbExPrSetPvt.1 Кнопки меню 'Пользовательские настройки' положения панели"

    '++ 1.2.3.5.1 Кнопка 'Клиентский режим программы'
    Private Sub MnuModeProgClient_Click(sender As System.Object, e As System.EventArgs) Handles MnuModeProgClient.Click

        'Удаление файла режима центра
        If File.Exists(SetFilePth & "slf35.slf") = True Then
            ' Center mode is marked by the file slf35.slf under SetFilePth, which the center
            ' handler writes; removing it, if present, returns the program to client mode.
            ' SetFilePth is joined by plain concatenation, so it is expected to end with a path
            ' separator.
            File.Delete(SetFilePth & "slf35.slf")
        End If

        'Отображение надписей 
        LblIndicationMode.Visible = False

        'Включение объектов
        TPanSmall.BackColor = Color.White
        TPanLarge.BackColor = Color.White
        ' Undoes the center-mode look: white toolbars, the Client item disabled, the Center item
        ' enabled, and the other-institution report items disabled.
        MnuModeProgClient.Enabled = False
        MnuModeProgCenter.Enabled = True
        mnuObespechOtherOU.Enabled = False
        mnuPotrebnostOtherOU.Enabled = False

        'Лог-файл
        If LogEnabled = True Then
            Using LogFileCrtINI As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileCrtINI.WriteLine(TimeString & "  " & "Программа переведена в режим подготовки отчетов (Клиент)...")
            End Using
        End If

    End Sub

    '++ 1.2.3.5.1 Кнопка 'Режим центра обработки отчетов'
    Private Sub MnuModeProgCenter_Click(sender As System.Object, e As System.EventArgs) Handles MnuModeProgCenter.Click

        'Проверка подключения к серверу
        If SessionOk = False Then
            ' SessionOk is tested before ServerOk, so a lost network connection shows this message
            ' instead of the instruction to connect to the server first.
            MsgBox("Коллективный сервер временно недоступен." & vbNewLine &
                   "Устраните проблемы с сетевым соединением и попробуйте еще раз.",
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        'Проверка, подключена ли програама к серверу
        If ServerOk = False Then
            MsgBox("Для переключения в режим «центра» необходимо предварительно подключиться к коллективному серверу: МЕНЮ «ПРАВКА» >>> «ПОДКЛЮЧИТЬСЯ К СЕРВЕРУ»",
                  MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        'Вывод формы ввода пароля
        WhitePINok = False
        ' WhitePINok is reset before the PIN form opens, so the wait loop below cannot end on a
        ' True value left over from an earlier call.
        FormPinInput.Show(Me)
        FormPinInput.Activate()

        'Ожидание подтверждения пароля
        Do Until WhitePINok = True
            ' The loop keeps processing window messages with DoEvents, so the PIN form can take
            ' input while this handler waits. It ends only once WhitePINok becomes True, and the
            ' entered text is then read from PINtxtBody.
            Application.DoEvents()
        Loop

        'Обработка случая, если пароль подтвержден 
        ' The PIN is compared by its SHA-256 digest, so the program holds no copy of the PIN.
        If BitConverter.ToString(System.Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(PINtxtBody))) = "8D-96-9E-EF-6E-CA-D3-C2-9A-3A-62-92-80-E6-86-CF-0C-3F-5D-5A-86-AF-F3-CA-12-02-0C-92-3A-DC-6C-92" Then

            'Очистка
            PINtxtBody = ""

            'Запись секретного файла
            Dim SetTxtFile As String = ""
            ' The marker file's content is assembled as six text lines joined with vbCrLf and
            ' written exactly as built; this handler does not interpret it.
            SetTxtFile &= ChrW(20) & "ЙFнB╢6Г>Л6'▒" & ChrW(7) & "*" & ChrW(28) & "Т" & ChrW(27) & "А7М" & ChrW(20) & ChrW(30) & "D╧·┌>8ТЩ2" & ChrW(28) & "." & ChrW(3) & "$÷Б╒" & ChrW(160) & "ёB╧>Э" & ChrW(7) & "яЩ" & ChrW(30) & ":Э┐CГ∙F" & ChrW(20) & ChrW(22) & "ыЧУEД8" & vbCrLf
            SetTxtFile &= ChrW(20) & "Й┌Vы╖з²╗c∙Ат÷щ╩╒x≥ол╤дD╜E3g8ВЩ%" & ChrW(28) & "-S6А>Л7ОB╫жю╗д÷6'" & ChrW(20) & ChrW(27) & "CБ∙EР8УЧУ" & ChrW(28) & "!g6щ>≥AЯ>" & vbCrLf
            SetTxtFile &= "CUdт╤z╝═⌠ъ╧≈шq╒Й─ыw⌠╒╨╔≥т·╔╒╡╓╪:p:" & ChrW(2) & "3$ЧУEДш╗" & ChrW(127) & "╨" & ChrW(28) & "(" & ChrW(3) & "$Щ " & ChrW(4) & ChrW(28) & ChrW(22) & "?С" & ChrW(7) & "#╢═" & ChrW(27) & "Х7Ж" & ChrW(20) & vbCrLf
            SetTxtFile &= "CКE(" & ChrW(4) & "&dЩ4" & ChrW(29) & "Я" & ChrW(3) & "$ЧТ" & ChrW(4) & ChrW(27) & "?Р╒°ю" & ChrW(7) & "лЩ" & ChrW(22) & "wNфБ" & ChrW(160) & "Бз╕А╤[в╠ь≤з[Б≥иж~A>ЧХл╛пCКE)" & ChrW(4) & " " & ChrW(21) & "╢E" & ChrW(1) & "B╢6/" & ChrW(29) & "Т" & ChrW(3) & "ёg6" & ChrW(6) & vbCrLf
            SetTxtFile &= "Л[ГЙcьЁ▒ы╠Ц╜н≤оApьр÷Ю╩ё╙÷гД╤ду°Иь°яQ7ы╡Ц╙6Д>Р≥╒AУ?с" & ChrW(6) & ChrW(3) & "Щ┼" & ChrW(20) & vbCrLf
            ' The last line has no trailing line break, so the file ends right after its final
            ' character.
            SetTxtFile &= "!" & ChrW(3) & "M>Х6&B╦?р·©÷ъэ" & ChrW(20) & ChrW(27) & "CЛE0" & ChrW(4) & " Г>Л6#▒" & ChrW(7) & "&l" & ChrW(6) & ChrW(3) & "Щ#э" & ChrW(21) & "НCБ∙EХ8" & ChrW(2) & "Щ╢8ТЩ&" & ChrW(127) & "╔" & ChrW(3) & "$ЧУ" & ChrW(4) & ChrW(30) & ">-W>" & ChrW(11) & ChrW(7) & "кЩ$²"
            'Запись файла
            File.WriteAllText(SetFilePth & "slf35.slf", SetTxtFile)

            'Отображение красных надписей
            LblIndicationMode.Visible = True

            'Включение объектов
            TPanSmall.BackColor = Color.Bisque
            ' Shows center mode: bisque toolbars, the mode items swapped, and the
            ' other-institution report items enabled.
            TPanLarge.BackColor = Color.Bisque
            MnuModeProgClient.Enabled = True
            MnuModeProgCenter.Enabled = False
            mnuObespechOtherOU.Enabled = True
            mnuPotrebnostOtherOU.Enabled = True

            'Лог-файл
            If LogEnabled = True Then
                Using LogFileCrtINI As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileCrtINI.WriteLine(TimeString & "  " & "Программа переведена в режим обработки отчетов (Центр)...")
                End Using
            End If

            'Отчет об успешном действии
            MsgBox("Программа переведена в режим центра обработки отчетов.",
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

        Else

            'Лог-файл
            If LogEnabled = True Then
                Using LogFileCrtINI As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileCrtINI.WriteLine(TimeString & "  " & "Программа переведена в режим обработки отчетов (Центр)...")
                End Using
            End If

            'Сообщение о неверном ПИН-коде
            MsgBox("Неверный ПИН-код..." & vbNewLine &
                   "Попробуйте ввести ПИН-код еще раз.",
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

            'Очистка
            PINtxtBody = ""

        End If

    End Sub

#End Region
#Region "1_UseXnsDbExPrList. Кнопки меню 'Списки' (вкл.доступ к базе)"

    '++ 1.2.4             Кнопка "Списки - Преподаватели"
    Private Sub mnuEditListPrepod_Click(sender As System.Object, e As System.EventArgs) Handles mnuEditListPrepod.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            ' Each Lists handler checks the same lockout first, so while FrmSetBlck is set none of
            ' the target or access forms opens.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' With PINs off the target form opens directly. With PINs on, FrmOpnAcss carries the
        ' target's name to FormAccsSyst. That string is the only link to the target, so it has to
        ' stay in step with the names FormAccsSyst accepts.
        If PinsUseYes = False Then
            Me.Enabled = False
            FormPrepody.Show(Me)
            FormPrepody.Activate()

        ElseIf PinsUseYes = True Then
            FrmOpnAcss = "FormPrepody"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.4             Кнопка "Списки - Добавить одного преподавателя"
    Private Sub mnuAddOnePrepod_Click(sender As System.Object, e As System.EventArgs) Handles mnuAddOnePrepod.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Same choice as the teacher list: FormPrepodAdd opens directly, or its name goes through
        ' FrmOpnAcss to FormAccsSyst.
        If PinsUseYes = False Then
            Me.Enabled = False
            FormPrepodAdd.Show(Me)
            FormPrepodAdd.Activate()

        ElseIf PinsUseYes = True Then
            FrmOpnAcss = "FormPrepodAdd"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.4             Кнопка "Списки - Удалить одного преподавателя"
    Private Sub mnuDelOnePrepod_Click(sender As System.Object, e As System.EventArgs) Handles mnuDelOnePrepod.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Same choice again, with FormPrepodDel as the target.
        If PinsUseYes = False Then
            Me.Enabled = False
            FormPrepodDel.Show(Me)
            FormPrepodDel.Activate()

        ElseIf PinsUseYes = True Then
            FrmOpnAcss = "FormPrepodDel"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.4             Кнопка "Списки - Списки - Внесение фотографий"
    Private Sub mnuEditPhotoPrepod_Click(sender As System.Object, e As System.EventArgs) Handles mnuEditPhotoPrepod.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormPrepody.Show(Me)
            FormPrepody.Activate()

        ElseIf PinsUseYes = True Then
            ' On the PIN path the name handed to FormAccsSyst is FormPrepodPhoto.
            FrmOpnAcss = "FormPrepodPhoto"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.5. Кнопка "Обмен с др. учреждением в отчётный период (только в авто режиме, т.к. файл программы для будущего или прошл.года)"
    Private Sub mnuObmenOutSrv_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenOutSrv.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' FrmOpnAcss is set on both paths, because FormOtchtObmen is shared with the receive
        ' handler, where the value ends in 02 rather than 01.
        If PinsUseYes = False Then
            FrmOpnAcss = "FormOtchtObmen01"
            Me.Enabled = False
            ' FormOtchtObmen is shown without an owner, unlike the other forms opened in this
            ' file.
            FormOtchtObmen.Show()
            FormOtchtObmen.Activate()

        ElseIf PinsUseYes = True Then
            FrmOpnAcss = "FormOtchtObmen01"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.5. Кнопка "Обмен с др. учреждением (ручной ввод)"
    Private Sub mnuObmenOutLocal_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenOutLocal.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' FormBooksObmen is shared by the send and receive handlers; vModeFormBooksObmen is False
        ' here and True in the receive handler, and it is set on both PIN paths before any form
        ' opens.
        If PinsUseYes = False Then

            'Переключение переменных
            vModeFormBooksObmen = False

            'Вывод формы
            Me.Enabled = False
            FormBooksObmen.Show(Me)
            FormBooksObmen.Activate()

        ElseIf PinsUseYes = True Then
            ' With PINs on, FormBooksObmen01 names the target for FormAccsSyst, while the receive
            ' handler uses FormBooksObmen02.
            FrmOpnAcss = "FormBooksObmen01"

            'Переключение переменных
            vModeFormBooksObmen = False

            'Вывод формы
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.6. Кнопка "Приём экз.из другого учреждения (только в авто режиме, т.к. файл программы для будущего или прошл.года)"
    Private Sub mnuObmenInSrv_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenInSrv.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Mirror of the send-by-server handler, with FormOtchtObmen02 stored in FrmOpnAcss on both
        ' paths.
        If PinsUseYes = False Then

            'Переключение переменных
            FrmOpnAcss = "FormOtchtObmen02"

            'Вывод формы
            Me.Enabled = False
            FormOtchtObmen.Show()
            FormOtchtObmen.Activate()
            Me.Enabled = False

        ElseIf PinsUseYes = True Then

            'Переключение переменных
            FrmOpnAcss = "FormOtchtObmen02"

            'Вывод формы
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.6. Кнопка "Приём экз. из другого учреждения (ручной ввод)"
    Private Sub mnuObmenInLocal_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenInLocal.Click

        'Проверка блокировки
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' True in vModeFormBooksObmen selects the receive use of FormBooksObmen when it opens
        ' directly.
        If PinsUseYes = False Then

            'Переключение переменных
            vModeFormBooksObmen = True

            'Вывод формы
            Me.Enabled = False
            FormBooksObmen.Show(Me)
            FormBooksObmen.Activate()
            Me.Enabled = False

        ElseIf PinsUseYes = True Then

            'Переключение переменных
            FrmOpnAcss = "FormBooksObmen02"

            'Вывод формы
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.7.1 Кнопка 'Возврат только моих обменных экземпляров"
    Private Sub mnuObmenReturnMyAuto_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenReturnMyAuto.Click

        'Переключатель возвращаемых экземпляров
        RetrnState = "allexp"

        'Проверка блокировки
        If FrmSetBlck = True Then
            ' RetrnState was set to "allexp" before this check. Both return handlers open
            ' FormBooksObmenReturn under the same FrmOpnAcss name, so RetrnState is the only value
            ' that tells the two requests apart.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        'Ссылка на переменные, открывающую форму при входе
        If PinsUseYes = False Then
            'Вывод формы
            Me.Enabled = False
            FormBooksObmenReturn.Show(Me)
            FormBooksObmenReturn.Activate()

        ElseIf PinsUseYes = True Then
            ' The same target name is used by the single-item return handler below.
            FrmOpnAcss = "FormBooksObmenReturn"

            'Вывод формы
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

    '++ 1.2.7.2 Кнопка 'Возврат единичного чужого экземпляра"
    Private Sub mnuObmenReturnMyHands_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmenReturnMyHands.Click

        'Переключатель возвращаемых экземпляров
        RetrnState = "oneexp"

        'Проверка блокировки
        If FrmSetBlck = True Then
            ' RetrnState is "oneexp" here and is set before the lockout check, so it is changed
            ' even when the handler returns at this point.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " & FrmSetBlTm.AddMinutes(3),
                       MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        'Ссылка на переменные, открывающую форму при входе
        If PinsUseYes = False Then
            'Вывод формы
            Me.Enabled = False
            FormBooksObmenReturn.Show(Me)
            FormBooksObmenReturn.Activate()

        ElseIf PinsUseYes = True Then
            ' The name matches the all-items return handler; only RetrnState differs between the
            ' two requests.
            FrmOpnAcss = "FormBooksObmenReturn"
            'Вывод формы
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()

        End If

    End Sub

#End Region

End Class
