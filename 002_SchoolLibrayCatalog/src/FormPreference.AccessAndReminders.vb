' Event handlers for the access and reminder controls of the preferences form keep their dependent
' controls consistent. Choosing an option enables, disables, fills or clears the controls that
' depend on it, and some handlers force other choices back. While FormPreferenceOpen is True and
' LogEnabled is set, each change appends a timestamped Russian line to the UTF-8 log at
' LogFilePth. Certain options also move the shared counter SetDfltVal, down when selected and up
' when cleared, and BttSetDefault is enabled whenever that counter is non-zero. Because handlers
' set Checked on other controls, one click can cascade through several handlers, so the order of
' assignments inside each handler decides which checks see which state.
Imports System.IO

Partial Public Class FormPreference

#Region "ckhBoxes handles"

    ''' <summary>
    ''' Checked means all users may edit database contents, so the PIN box is cleared and locked
    ''' along with its show toggle. Clearing the text raises TextBoxPIN_TextChanged, which forces
    ''' RBttPrefEditAll on. RdBttPrefEditAll_CheckedChanged then logs nothing, because the PIN is
    ''' already empty. Unchecking reopens the PIN box and focuses it for entry.
    ''' </summary>
    Private Sub ChkBoxDtbEditAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxDtbEditAll.CheckedChanged
        If ChkBoxDtbEditAll.Checked Then
            TextBoxPIN.Enabled = False
            TextBoxPIN.Text = ""
            RBttUserPinShow.Enabled = False
            ' The counter moves only while FormPreferenceOpen is True, so Checked assignments made
            ' while it is False leave it untouched. The Else branch adds back what this branch
            ' subtracts, so toggling twice nets zero.
            If FormPreferenceOpen Then SetDfltVal -= 1
            ' This is the same button rule as in every counter-moving handler below: zero disables
            ' BttSetDefault, and any other value, including a negative one, enables it.
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            ' VB And evaluates both operands here; logging needs LogEnabled and an open form, so
            ' Checked changes made while FormPreferenceOpen is False are not written.
            If LogEnabled And FormPreferenceOpen Then
                ' Each entry opens the log in append mode and disposes the writer at the end of
                ' the Using block, so no handle stays open between events. The line is TimeString,
                ' two spaces, then the message.
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & "Редактировать содержимое базы данных могут все пользователи.")
                End Using
            End If
        Else
            TextBoxPIN.Enabled = True
            TextBoxPIN.Focus()
            RBttUserPinShow.Enabled = True
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & "Редактирование содержимого базы данных защищено пин-кодом.")
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only selection is handled: focus moves to the PIN box and the log records that the PIN
    ''' guards both viewing and editing.
    ''' </summary>
    Private Sub RBttPinUseYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttPinUseYes.CheckedChanged
        If RBttPinUseYes.Checked Then
            TextBoxPIN.Focus()
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Выбрано использование ПИН-кода и для просмотра и для редактирования данных.")
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing password login forces settings editing to RBttPrefEditAll and locks that group.
    ''' When this button is cleared, the group is unlocked again, but its current selection is left
    ''' as it is.
    ''' </summary>
    Private Sub RBttModeAccess_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttModeAccess.CheckedChanged
        If RBttModeAccess.Checked Then
            TextBoxPIN.Focus()
            ' Setting this runs RdBttPrefEditAll_CheckedChanged before the group is disabled, so
            ' the label and log update happen as part of this step.
            RBttPrefEditAll.Checked = True
            GrBoxPrefEditAccess.Enabled = False
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & "Выбрано использование пароля для входа в систему.")
                End Using
            End If
        Else
            GrBoxPrefEditAccess.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The radio button works as a show/hide toggle: unchecked masks the PIN with asterisks and
    ''' offers to show the characters, while checked clears PasswordChar and offers to hide them.
    ''' </summary>
    Private Sub RdBttUserPinShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttUserPinShow.CheckedChanged
        If RBttUserPinShow.Checked = False Then
            TextBoxPIN.PasswordChar = "*"
            RBttUserPinShow.Text = "Отображать символы"
        Else
            TextBoxPIN.PasswordChar = ""
            RBttUserPinShow.Text = "Скрыть     символы"
        End If
    End Sub

    ''' <summary>
    ''' Owner-only settings editing requires a non-empty PIN. Unchecking this with an empty
    ''' TextBoxPIN shows a prompt and re-checks the button, exiting before the label turns green.
    ''' </summary>
    Private Sub RdBttPrefEditAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttPrefEditAll.CheckedChanged
        If RBttPrefEditAll.Checked Then
            FormPrefLabel4.ForeColor = Color.DarkRed

            FormPrefLabel4.Text = "ДОСТУПНО ВСЕМ"
            ' Logging here also needs a PIN, so a switch back forced by an emptied PIN box
            ' (through TextBoxPIN_TextChanged or ChkBoxDtbEditAll) is not logged.
            If LogEnabled And FormPreferenceOpen And Not TextBoxPIN.Text = "" Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Редактировать настройки программы могут все пользователи.")
                End Using
            End If
        Else
            If TextBoxPIN.Text = "" Then
                MsgBox("Для защиты настроек программы следует установить ПИН-КОД", MsgBoxStyle.Information, _
                       "Школьная БИБЛИОТЕКА")
                ' Re-checking raises this handler again with Checked True, which repaints the
                ' label dark red. The outer call then exits without touching the label further.
                RBttPrefEditAll.Checked = True
                Exit Sub
            End If
            FormPrefLabel4.ForeColor = Color.Green

            FormPrefLabel4.Text = "ДОСТУПНО ТОЛЬКО ВЛАДЕЛЬЦУ"
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Редактировать настройки программы могу только я.")
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' This keeps the RdBttPrefEditAll rule from the other side: an emptied PIN drops settings
    ''' access back to everyone, and any typed character resets the box background to white.
    ''' </summary>
    Private Sub TextBoxPIN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPIN.TextChanged
        If TextBoxPIN.Text = "" Then
            RBttPrefEditAll.Checked = True
        End If
        If Not TextBoxPIN.Text = "" Then TextBoxPIN.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The reset runs only after a Yes to a prompt stating that the textbook, student and teacher
    ''' lists are untouched. No leaves the form open and unchanged.
    ''' </summary>
    Private Sub BttSetDefault_Click(sender As Object, e As EventArgs) Handles BttSetDefault.Click
        If MsgBox("Это действие изменит только настройки программы и защиты данных, не затрагивая самих данных." & vbCrLf & _
                  "Это действие не изменит списков учебников, учеников и преподавателей." & vbCrLf & _
                  vbCrLf & _
                  "Сбросить настройки программы к значениям, установленным по умолчанию?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
                  "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then
            ' BttDefltAccept is raised before ProcSetDefault and Me.Close, so code running inside
            ' those calls already sees the reset as accepted.
            BttDefltAccept = True
            ProcSetDefault()
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    '===============================================================================
    Private Sub ChkBoxReminderStartProg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReminderStartProg.CheckedChanged
        ' The four reminder boxes (start-up, from a date, weekly, off) act as one exclusive
        ' choice. Checking one clears the other three, and clearing one while no other is selected
        ' checks ChkBoxReminderOff. Each cleared box runs its own handler, but this box is already
        ' checked by then, so those handlers do not re-check Off.
        If ChkBoxReminderStartProg.Checked Then
            ChkBoxReminderDate.Checked = False
            ChkBoxReminderWeekly.Checked = False
            ChkBoxReminderOff.Checked = False
            ' Reminding at every start-up is counter-tracked. For example, if SetDfltVal is 0 and
            ' the user picks weekly reminders, clearing this box raises the counter to 1 and
            ' enables BttSetDefault.
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминать о существующих задолженностях с каждым запуском ПО.")
                End Using
            End If
        Else
            ' This also runs when another reminder box's handler clears this one. In those
            ' cascades the other box is already checked, or Off is already set, so Off changes
            ' only when this box is cleared with nothing else selected.
            If Not ChkBoxReminderDate.Checked And Not ChkBoxReminderWeekly.Checked Then ChkBoxReminderOff.Checked = True

            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picking date-based reminders stamps RmnDlgDate with today, so each new selection restarts
    ''' the schedule from the current day, and defaults the interval to weekly. Clearing it disables
    ''' the interval group and unchecks both interval buttons so neither stays selected while
    ''' locked.
    ''' </summary>
    Private Sub ChkBoxReminderDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReminderDate.CheckedChanged
        If ChkBoxReminderDate.Checked Then

            ' RmnDlgDate must be set before RBttOneWeekly is checked below, because that handler
            ' writes the date into its log line.
            RmnDlgDate = Today
            ChkBoxReminderStartProg.Checked = False
            ChkBoxReminderWeekly.Checked = False
            ChkBoxReminderOff.Checked = False

            GrBoxReminderDate.Enabled = True
            RBttOneWeekly.Checked = True

            ' Today carries no time of day, so the string conversion of the Date yields only the
            ' date in the current culture's short format.
            LblReminderDate.Text = "начиная с " & RmnDlgDate

        Else
            GrBoxReminderDate.Enabled = False
            RBttOneWeekly.Checked = False
            ' Clearing both buttons fires their handlers, which log only on selection, so nothing
            ' is logged here. This box never moves SetDfltVal in either branch.
            RBttOneMoon.Checked = False

            If Not ChkBoxReminderStartProg.Checked And Not ChkBoxReminderWeekly.Checked Then ChkBoxReminderOff.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The monthly interval is logged together with the start date held in RmnDlgDate; no counter
    ''' or control changes.
    ''' </summary>
    Private Sub RBttOneMoon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttOneMoon.CheckedChanged
        If RBttOneMoon.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминать о существующих задолженностях один раз в месяц начиная с " & RmnDlgDate)
                End Using
            End If

        End If
    End Sub

    ''' <summary>
    ''' This also runs when ChkBoxReminderDate selects its weekly default, so enabling date
    ''' reminders logs this line once.
    ''' </summary>
    Private Sub RBttOneWeekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttOneWeekly.CheckedChanged
        If RBttOneWeekly.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминать о существующих задолженностях один раз в неделю начиная с " & RmnDlgDate)
                End Using
            End If

        End If
    End Sub

    '===============================================================================
    Private Sub ChBoxReminderWeekly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReminderWeekly.CheckedChanged
        ' Weekly reminders on a chosen day default to RBttWeklyDayPN. Clearing the option unchecks
        ' all six day buttons so no day stays selected behind the disabled group.
        If ChkBoxReminderWeekly.Checked Then
            ChkBoxReminderStartProg.Checked = False
            ChkBoxReminderDate.Checked = False
            ChkBoxReminderOff.Checked = False

            GrBoxReminderWeekly.Enabled = True
            RBttWeklyDayPN.Checked = True
        Else
            GrBoxReminderWeekly.Enabled = False
            RBttWeklyDayPN.Checked = False
            RBttWeklyDayVT.Checked = False
            RBttWeklyDaySR.Checked = False
            RBttWeklyDayCh.Checked = False
            RBttWeklyDayPT.Checked = False
            RBttWeklyDaySB.Checked = False

            ' This is the same fall-back as the other reminder boxes: with neither start-up nor
            ' date reminders checked, Off becomes checked.
            If Not ChkBoxReminderStartProg.Checked And Not ChkBoxReminderDate.Checked Then ChkBoxReminderOff.Checked = True
        End If
    End Sub

    Private Sub ChBoxReminderOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxReminderOff.CheckedChanged
        ' Checking Off clears the three active reminder options. Each of their handlers then finds
        ' no other box checked and sets Off, which is already checked, so nothing changes.
        If ChkBoxReminderOff.Checked Then

            ChkBoxReminderStartProg.Checked = False
            ChkBoxReminderDate.Checked = False
            ChkBoxReminderWeekly.Checked = False
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминания о задолженностях отключены.")
                End Using
            End If
        Else
            ' Pending window messages are processed first. Then, if no other reminder box is
            ' checked, Off is set back, so the user cannot leave all four boxes clear by
            ' unchecking Off itself; when another box's handler cleared Off, that box is already
            ' checked and Off stays clear.
            System.Windows.Forms.Application.DoEvents()
            If Not ChkBoxReminderStartProg.Checked And Not ChkBoxReminderDate.Checked And _
               Not ChkBoxReminderWeekly.Checked Then ChkBoxReminderOff.Checked = True
        End If
    End Sub

    '===============================================================================
    Private Sub ChkBoxMsgPrgrm_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxMsgPrgrm.CheckedChanged
        ' Enabling the program-wide notice check unlocks the three interval buttons and selects 10
        ' minutes, and disabling locks and unchecks all three. The Checked assignments follow the
        ' log write, so the interval's own log line comes after the on/off line.
        If ChkBoxMsgPrgrm.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Проверка наличия общепрограммных уведомлений на сервере включена.")
                End Using
            End If
            RBttMsgPrgrm10.Enabled = True
            RBttMsgPrgrm5.Enabled = True
            RBttMsgPrgrm3.Enabled = True
            ' Selecting the 10-minute button decrements SetDfltVal through its handler; unchecking
            ' it in the Else branch increments the counter again.
            RBttMsgPrgrm10.Checked = True
        Else
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Проверка наличия общепрограммных уведомлений на сервере отключена.")
                End Using
            End If
            RBttMsgPrgrm10.Enabled = False
            RBttMsgPrgrm5.Enabled = False
            RBttMsgPrgrm3.Enabled = False
            ' Only the button that is currently checked actually changes and raises an event;
            ' setting an already clear button to False does nothing.
            RBttMsgPrgrm10.Checked = False
            RBttMsgPrgrm5.Checked = False
            RBttMsgPrgrm3.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The 3- and 5-minute handlers only log. The counter for program-wide notices is kept by
    ''' RBttMsgPrgrm10_CheckedChanged, whose Else branch runs whenever 10 minutes is deselected.
    ''' </summary>
    Private Sub RBttMsgPrgrm3_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgPrgrm3.CheckedChanged
        If RBttMsgPrgrm3.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки общепрограммных уведомлений на сервере программы" & " - 3 минуты.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttMsgPrgrm5_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgPrgrm5.CheckedChanged
        If RBttMsgPrgrm5.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки общепрограммных уведомлений на сервере программы" & " - 5 минут.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' 10 minutes is the counter-tracked interval for program-wide notices. For example, with
    ''' SetDfltVal at 0, choosing 3 minutes unchecks this button and raises the counter to 1,
    ''' enabling BttSetDefault. Choosing 10 again brings it back to 0 and disables the button.
    ''' </summary>
    Private Sub RBttMsgPrgrm10_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgPrgrm10.CheckedChanged
        If RBttMsgPrgrm10.Checked Then
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки общепрограммных уведомлений на сервере программы" & " - 10 минут.")
                End Using
            End If
        Else
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub

    '===============================================================================
    Private Sub ChkBoxMsgCity_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxMsgCity.CheckedChanged
        ' This follows the same pattern as ChkBoxMsgPrgrm, except that the interval selected on
        ' enabling is 5 minutes, matching the counter-tracked button RBttMsgCity5.
        If ChkBoxMsgCity.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Проверка наличия местных уведомлений на сервере программы включена.")
                End Using
            End If
            RBttMsgCity10.Enabled = True
            RBttMsgCity5.Enabled = True
            RBttMsgCity3.Enabled = True
            RBttMsgCity5.Checked = True
        Else
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Проверка наличия местных уведомлений на сервере программы выключена.")
                End Using
            End If
            RBttMsgCity10.Enabled = False
            RBttMsgCity5.Enabled = False
            RBttMsgCity3.Enabled = False
            RBttMsgCity10.Checked = False
            RBttMsgCity5.Checked = False
            RBttMsgCity3.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Logging only; SetDfltVal for local notices follows RBttMsgCity5 alone.
    ''' </summary>
    Private Sub RBttMsgCity3_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgCity3.CheckedChanged
        If RBttMsgCity3.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия местных уведомлений на сервере программы" & " - 3 минуты.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' 5 minutes is the counter-tracked interval for local notices. Disabling ChkBoxMsgCity
    ''' unchecks this button and so raises the counter by one.
    ''' </summary>
    Private Sub RBttMsgCity5_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgCity5.CheckedChanged
        If RBttMsgCity5.Checked Then
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия местных уведомлений на сервере программы" &
                                                " - 5 минут.")
                End Using
            End If
        Else
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Logging only, like the 3-minute handler for local notices.
    ''' </summary>
    Private Sub RBttMsgCity10_CheckedChanged(sender As Object, e As EventArgs) Handles RBttMsgCity10.CheckedChanged
        If RBttMsgCity10.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия местных уведомлений на сервере программы" &
                                                " - 10 минут.")
                End Using
            End If
        End If
    End Sub

    '===============================================================================
    Private Sub ChkBoxTimNoteAlarm_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxTimNoteAlarm.CheckedChanged
        ' Enabling note reminders selects the 5-minute interval and the overdue-message box, and
        ' both are counter-tracked. For example, from 0, disabling raises SetDfltVal to 2, one for
        ' each unchecked control, and re-enabling returns it to 0.
        If ChkBoxTimNoteAlarm.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминания о персональных заметках включены.")
                End Using
            End If
            RBttTimNoteAlarm1.Enabled = True
            RBttTimNoteAlarm3.Enabled = True
            RBttTimNoteAlarm5.Enabled = True
            ChkBoxTimNoteAlarmOld.Enabled = True
            RBttTimNoteAlarm5.Checked = True
            ChkBoxTimNoteAlarmOld.Checked = True
        Else
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Напоминания о персональных заметках выключены.")
                End Using
            End If
            RBttTimNoteAlarm1.Enabled = False
            RBttTimNoteAlarm3.Enabled = False
            RBttTimNoteAlarm5.Enabled = False
            ChkBoxTimNoteAlarmOld.Enabled = False
            RBttTimNoteAlarm1.Checked = False
            RBttTimNoteAlarm3.Checked = False
            RBttTimNoteAlarm5.Checked = False
            ChkBoxTimNoteAlarmOld.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The 1- and 3-minute note intervals only log; SetDfltVal follows RBttTimNoteAlarm5.
    ''' </summary>
    Private Sub RBttTimNoteAlarm1_CheckedChanged(sender As Object, e As EventArgs) Handles RBttTimNoteAlarm1.CheckedChanged
        If RBttTimNoteAlarm1.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия персональных заметок - 1 минута.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttTimNoteAlarm3_CheckedChanged(sender As Object, e As EventArgs) Handles RBttTimNoteAlarm3.CheckedChanged
        If RBttTimNoteAlarm3.Checked Then
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия персональных заметок - 3 минуты.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the counter-tracked 5-minute interval. Deselecting it, whether by choosing another
    ''' interval or by disabling note reminders, adds one.
    ''' </summary>
    Private Sub RBttTimNoteAlarm5_CheckedChanged(sender As Object, e As EventArgs) Handles RBttTimNoteAlarm5.CheckedChanged
        If RBttTimNoteAlarm5.Checked Then
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Интервал проверки наличия персональных заметок - 5 минут.")
                End Using
            End If
        Else
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The overdue-note message box is counter-tracked: checked subtracts one and cleared adds one.
    ''' Unlike the radio handlers, both of its states are logged.
    ''' </summary>
    Private Sub ChkBoxTimNoteAlarmOld_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxTimNoteAlarmOld.CheckedChanged
        If ChkBoxTimNoteAlarmOld.Checked Then
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Сообщения о просроченных напоминаниях (свыше двух часов) включены.")
                End Using
            End If
        Else
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "Сообщения о просроченных напоминаниях выключены.")
                End Using
            End If
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing a single storage building resets all four building name boxes to their numbered
    ''' defaults and leaves only the first editable, so any names typed earlier are overwritten.
    ''' Deselecting it only adds one to SetDfltVal and leaves the text boxes as they are.
    ''' </summary>
    Private Sub RBttKrpsKlv01_CheckedChanged(sender As Object, e As EventArgs) Handles RBttKrpsKlv01.CheckedChanged
        If RBttKrpsKlv01.Checked Then
            If FormPreferenceOpen Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            TxBoxKorpKlv01.Enabled = True
            TxBoxKorpKlv01.Text = "корп1"
            TxBoxKorpKlv02.Enabled = False
            TxBoxKorpKlv02.Text = "корп2"
            TxBoxKorpKlv03.Enabled = False
            TxBoxKorpKlv03.Text = "корп3"
            TxBoxKorpKlv04.Enabled = False
            TxBoxKorpKlv04.Text = "корп4"
            If LogEnabled And FormPreferenceOpen Then
                Using LogFileWrFormPref = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWrFormPref.WriteLine(TimeString & "  " & _
                                                "В организации действует одно книгохранилище.")
                End Using
            End If
        Else
            If FormPreferenceOpen Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub

#End Region

End Class
