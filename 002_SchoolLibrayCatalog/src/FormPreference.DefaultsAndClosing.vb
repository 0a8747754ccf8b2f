' Provides the preference form's button locking, the reset of every setting to fixed default
' values, and the form's show and close handling. ProcedureOffButton stores the default button's
' enabled state in DefaultButtonStatus before disabling the three buttons, and ProcedureOnButton
' puts it back, so the two are meant to be called as a pair in that order. ProcSetDefault assigns
' defaults to the shared settings, copies them into the controls only while FormPreferenceOpen is
' True, rewrites two settings files and ends with ProcSaveSet. On Shown, one-shot request flags
' choose a tab and an action, and closing clears FormPreferenceOpen and returns focus to another
' form.
Option Explicit On
Imports System.IO
Imports System.Text
Partial Public Class FormPreference
    Inherits System.Windows.Forms.Form

#Region "Пользовательские процедуры событий"
    ''' <summary>
    ''' The default button gets back the state saved by ProcedureOffButton, while OK and cancel are
    ''' always re-enabled; called without a prior Off, it uses whatever DefaultButtonStatus already
    ''' holds.
    ''' </summary>
    Public Sub ProcedureOnButton()
        BttSetDefault.Enabled = DefaultButtonStatus
        BttOK.Enabled = True
        BttESC.Enabled = True
    End Sub
    Public Sub ProcedureOffButton()
        ' The state is saved before disabling, so two Off calls in a row would store False and
        ' leave the default button disabled after On.
        DefaultButtonStatus = BttSetDefault.Enabled
        BttSetDefault.Enabled = False
        BttOK.Enabled = False
        BttESC.Enabled = False
    End Sub
    Friend Sub ProcSetDefault()
        If LogEnabled = True Then
            Using SchwLog01 As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                SchwLog01.WriteLine(TimeString & "  " & "Принимаем настройки среды заданные по умолчанию...")
            End Using
        End If
        DtbsSeeAll = True
        DtbEditAll = True
        PinsUseYes = False
        SetEditAll = True
        DefSetAcсs = True
        UserPinShw = False
        ' With BttDefltAccept True the value is 100, otherwise 0; if the form is open, the block
        ' further down then sets it to 0 and clears the flag, so 100 survives only when the form
        ' is closed.
        If BttDefltAccept = True Then
            SetDfltVal = 100
        Else
            SetDfltVal = 0
        End If
        RmnDlgMode = 11
        RmnDlgDate = Today
        RmnDlgDtOk = Today
        IntrfcPref = 1
        ToolPanVis = True
        ToolPanSiz = "small"
        AutoUpdate = True
        SrvConnect = False
        ModeAccess = False
        LogEnabled = True
        LogClrTerm = 7
        LogFileMax = 50
        MsgProgTim = 10
        MsgCityTim = 5
        MyNotesTim = 5
        MyNotesOld = True
        LitersLine = True
        KorpsKolvo = 1
        If FormPreferenceOpen = True Then
            ' Unchecking and then checking again makes the box raise its change event even if it
            ' was already checked, so its handler runs with the new default; the later radio
            ' buttons that are only set to True get no such forced event.
            ChkBoxLogOnOff.Checked = False : ChkBoxLogOnOff.Checked = True
            ChkBoxLogDirClear.Checked = False : ChkBoxLogDirClear.Checked = True
            ChkBoxMaxFileDir.Checked = False : ChkBoxMaxFileDir.Checked = True
            RdBttAutoUpdateON.Checked = False : RdBttAutoUpdateON.Checked = True
            RBttSrvCnctNo.Checked = False : RBttSrvCnctNo.Checked = True
            ChkBoxDtbEditAll.Checked = False : ChkBoxDtbEditAll.Checked = True
            RBttPinUseNo.Checked = True
            TextBoxPIN.Text = ""
            RBttUserPinShow.Checked = False
            RBttPrefEditAll.Checked = True
            ChkBoxReminderStartProg.Checked = False : ChkBoxReminderStartProg.Checked = True
            ChkBoxMsgPrgrm.Checked = False : ChkBoxMsgPrgrm.Checked = True
            ChkBoxMsgCity.Checked = False : ChkBoxMsgCity.Checked = True
            ChkBoxTimNoteAlarm.Checked = False : ChkBoxTimNoteAlarm.Checked = True
            ChkBoxTimNoteAlarmOld.Checked = False : ChkBoxTimNoteAlarmOld.Checked = True
            RBttLiteryLine.Checked = True
            RBttKrpsKlv01.Checked = True
            BttSetDefault.Enabled = False
            If BttDefltAccept = True Then
                SetDfltVal = 0
                BttDefltAccept = False
            End If
        End If
        ' This runs whether or not the form is open, after all shared values have their defaults.
        ProcMnuItemChecked()
        UserPinVal = ""
        ' Append is False, so the file is replaced; it ends up holding one empty line because
        ' UserPinVal was just cleared.
        Using SchwSet02 As New StreamWriter(SetFilePth & "slf02.slf", False, Encoding.UTF8)
            SchwSet02.WriteLine(UserPinVal)
            SchwSet02.Close()
        End Using
        ' The same overwrite puts the four default lines back in place of the old list.
        Using SchwSet37 As New StreamWriter(SetFilePth & "slf37.slf", False, Encoding.UTF8)
            SchwSet37.WriteLine("корп1")
            SchwSet37.WriteLine("корп2")
            SchwSet37.WriteLine("корп3")
            SchwSet37.WriteLine("корп4")
            SchwSet37.Close()
        End Using
        ' LogEnabled was set to True above, so this closing message is always written, while the
        ' opening message depended on the earlier setting.
        If LogEnabled = True Then
            Using SchwLog02 As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                SchwLog02.WriteLine(TimeString & "  " & "Настройки программы были установлены в значения по умолчанию.")
            End Using
        End If
        ProcSaveSet()
    End Sub
#End Region
#Region "CLOSE Form\Button Click"
    Private Sub FormPrefButtonESC_Click(sender As System.Object, e As System.EventArgs) Handles BttESC.Click
        ' Cancel restores the value saved in SetDfltValOld, undoing any change that ProcSetDefault
        ' made to it.
        SetDfltVal = SetDfltValOld
        If LogEnabled = True And FormPreferenceOpen = True Then
            Using SchwLog03 As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                SchwLog03.WriteLine(TimeString & "  " & "Изменения настроек программы отменены.")
            End Using
        End If
        Me.Close()
    End Sub
    Private Sub FormPreference_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A marker file in the temp folder means the main form is re-enabled, activated and then
        ' closed; otherwise focus goes to the debtors form if it is open, or the main form is
        ' re-enabled when no card edit is pending. When neither case applies, no form is
        ' re-enabled here.
        If File.Exists(TmpFilePth & "{57af5ca65d30d0af0ecc5090a0cf0ad7}") Then
            FormGeneral.Enabled = True
            FormGeneral.Activate()
            FormGeneral.Close()
        ElseIf FormDolghnikiOpen = True Then
            FormDolghniki.Focus()
            FormDolghniki.Activate()
        ElseIf FormDolghnikiOpen = False And BttBiblioCardEditAccept = False Then
            FormGeneral.Enabled = True
            FormGeneral.Activate()
        End If
        If LogEnabled = True Then
            Using SchwLog03 As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                SchwLog03.WriteLine(TimeString & "  " & "FormPreference unLoad - Ok.")
            End Using
        End If
        ' Dispose and GC.Collect run after the unload message is logged.
        Me.Dispose()
        GC.Collect()
    End Sub
    Private Sub FormPreference_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' FormClosing fires before FormClosed, so by the time FormClosed runs FormPreferenceOpen
        ' is already False, and a later ProcSetDefault call leaves the controls alone.
        SrvConEdit = False
        FormPreferenceOpen = False
    End Sub
#End Region
    Private Sub FormPreference_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag is set on Shown rather than on Load, so code that runs while the form loads
        ' still sees False.
        FormPreferenceOpen = True
        Me.Focus()
        ' The two branches cover every combination of the two flags.
        If SrvConnect = False And SrvConEdit = False Then
            BttBiblioCardEdit.Enabled = False
        ElseIf SrvConnect = True Or SrvConEdit = True Then
            BttBiblioCardEdit.Enabled = True
        End If
        ' Each request flag is cleared once it is handled, and later blocks overwrite the tab
        ' index; for example, with both this flag and ModeReminderEdit set, the form ends up on
        ' tab 2.
        If vChatPreferSet = True Then
            TabPref.SelectedIndex = 3 : vChatPreferSet = False
        End If
        If ModeReminderEdit = True Then
            TabPref.SelectedIndex = 2 : ModeReminderEdit = False
        End If
        ' Each access, read-only and see-all request comes as a pair of blocks: while protection
        ' is off, the user is asked for a PIN in the green box; while it is on, it is switched off
        ' and saved through BttOK.PerformClick. The first block clears the request flag, so the
        ' second block of the pair cannot also run.
        If ModeAccess = False And ModeAccessEdit = True Then
            ModeAccessEdit = False
            TabPref.SelectedIndex = 1
            RBttModeAccess.Checked = True
            TextBoxPIN.BackColor = Color.PaleGreen
            MsgBox("Для защиты входа в программу введите желаемый пароль в зеленом поле и сохраните настройки.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            TextBoxPIN.Focus()
        End If
        If ModeAccess = True And ModeAccessEdit = True Then
            ModeAccessEdit = False
            TabPref.SelectedIndex = 1
            RBttPinUseNo.Checked = True
            MsgBox("Пароль для входа в систему отключен.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            ModeAccess = False
            PinsUseYes = False
            BttOK.PerformClick()
        End If
        If DtbEditAll = True And ModeReadOnlyEdit = True Then
            ModeReadOnlyEdit = False
            TabPref.SelectedIndex = 1
            ' False then True forces the radio button's change handler even when it is already
            ' selected.
            RBttPinUseNo.Checked = False
            RBttPinUseNo.Checked = True
            ChkBoxDtbEditAll.Checked = False
            TextBoxPIN.BackColor = Color.PaleGreen
            MsgBox("Для защиты данных от редактирования посторонними лицами введите желаемый ПИН-КОД в зеленом поле и сохраните настройки.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            TextBoxPIN.Focus()
        End If
        If DtbEditAll = False And ModeReadOnlyEdit = True Then
            ModeReadOnlyEdit = False
            TabPref.SelectedIndex = 1
            RBttPinUseNo.Checked = True
            ' DoEvents lets pending messages be processed between the radio button change and the
            ' checkbox change.
            Application.DoEvents()
            ChkBoxDtbEditAll.Checked = True
            MsgBox("Защитный ПИН-КОД снят." & vbCrLf & _
                   "Редактировать содержимое базы данных могут все пользователи.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            DtbEditAll = True
            BttOK.PerformClick()
        End If
        If DtbsSeeAll = True And ModeSeeAllEdit = True Then
            ModeSeeAllEdit = False
            TabPref.SelectedIndex = 1
            RBttPinUseYes.Checked = True
            TextBoxPIN.BackColor = Color.PaleGreen
            MsgBox("Для защиты данных от просмотра и редактирования посторонними лицами введите желаемый ПИН-КОД в зеленом поле и  сохраните настройки.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            TextBoxPIN.Focus()
        End If
        If DtbsSeeAll = False And ModeSeeAllEdit = True Then
            ModeSeeAllEdit = False
            TabPref.SelectedIndex = 1
            RBttPinUseNo.Checked = False
            Application.DoEvents()
            RBttPinUseNo.Checked = True
            MsgBox("Защитный ПИН-КОД снят." & vbCrLf & _
                   "Редактировать и просматривать содержимое базы данных могут все пользователи.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
            DtbsSeeAll = True
            BttOK.PerformClick()
        End If
        TxBoxsForReady = True
        ' A SrokDayDif of zero or less disables the server connection group and replaces its
        ' caption.
        If SrokDayDif <= 0 Then
            GrBoxSrvCnnct.Enabled = False
            GrBoxSrvCnnct.Text = "ОГРАНИЧЕНО ИСТЕКШЕЙ ЛИЦЕНЗИЕЙ"
        End If
    End Sub
End Class
