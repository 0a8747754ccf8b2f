' Handles the main form's menu items for exchange, subscriptions, server connection, messaging,
' the info panel, help links and database maintenance. Most protected items pass through the same
' gate. A lockout flag FrmSetBlck stops them with a message. Otherwise PinsUseYes decides whether
' the target form opens directly or FormAccsSyst opens after a tag naming the target is written to
' VariablesKit.FrmOpnAcss. Some items also require SrvConnect, and some set a mode value in
' VariablesKit first so that one target form serves two menu items. The info-panel items switch
' pages through shared open flags and hidden buttons, and the chat item writes a settings file
' before starting a separate executable.
Imports System.IO

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing a public exchange first needs a live server connection, then passes the PIN gate.
    ''' With PINs off, it opens FormBooksObmenPublicClose with this form as owner and disables this
    ''' form while the child is up.
    ''' </summary>
    Private Sub mnuObmenClosePublic_Click(sender As Object, e As System.EventArgs) Handles mnuObmenClosePublic.Click
        If SrvConnect = False Then
            MsgBox("Соединение с коллективным сервером не установлено." & vbNewLine &
                   "Воспользуйтесь меню: 'Правка >>> Подключиться к серверу'",
                            vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If FrmSetBlck = True Then
            ' The lockout message shows FrmSetBlTm plus three minutes, so a FrmSetBlTm of 10:00
            ' reports 10:03 as the earliest retry. The same text is repeated in every gated
            ' handler below.
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormBooksObmenPublicClose.Show(Me)
            FormBooksObmenPublicClose.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            ' With PINs on, only the tag is written and the access form shown; the target form
            ' itself is not opened by this handler.
            VariablesKit.FrmOpnAcss = "ObmenPublicClose"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
        End If
    End Sub

    Private Sub mnuObmenReturnForeignAuto_Click(sender As Object, e As System.EventArgs) Handles mnuObmenReturnForeignAuto.Click
        ' The mode is set before the lockout check, so it changes even when the handler then
        ' exits. The two return items differ only in this value ("allimp" here, "oneimp" below);
        ' both use FormBooksObmenReturn and the same tag.
        VariablesKit.RetrnState = "allimp"

        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormBooksObmenReturn.Show(Me)
            FormBooksObmenReturn.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormBooksObmenReturn"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
        End If
    End Sub

    Private Sub mnuObmenReturnForeignHands_Click(sender As Object, e As System.EventArgs) Handles mnuObmenReturnForeignHands.Click
        ' This is the same flow as the item above, but with RetrnState "oneimp".
        VariablesKit.RetrnState = "oneimp"

        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormBooksObmenReturn.Show(Me)
            FormBooksObmenReturn.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormBooksObmenReturn"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Uses the same server check and PIN gate as the public close item. Here Me.Enabled is cleared
    ''' before the tag is set, and both happen before FormAccsSyst appears.
    ''' </summary>
    Private Sub mnuOrderSrvClose_Click(sender As Object, e As System.EventArgs) Handles mnuOrderSrvClose.Click
        If SrvConnect = False Then
            MsgBox("Соединение с коллективным сервером не установлено." & vbNewLine &
                   "Воспользуйтесь меню: 'Правка >>> Подключиться к серверу'",
                      vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                        "Повторная попытка возможна не ранее, чем в " &
                        VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormBooksObmenOrderClose.Show(Me)
            FormBooksObmenOrderClose.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            Me.Enabled = False
            VariablesKit.FrmOpnAcss = "OrderClose"
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The two subscription items below differ only in their target form (FormAbnmntPrep or
    ''' FormAbnmntUchn) and in the tag written for the access form.
    ''' </summary>
    Private Sub mnuAbonemetPrepod_Click(sender As Object, e As System.EventArgs) Handles mnuAbonemetPrepod.Click
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormAbnmntPrep.Show(Me)
            FormAbnmntPrep.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormAbonementPrepod"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Exit Sub
        End If
    End Sub

    Private Sub mnuAbonementUchenik_Click(sender As Object, e As System.EventArgs) Handles mnuAbonementUchenik.Click
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            Me.Enabled = False
            FormAbnmntUchn.Show(Me)
            FormAbnmntUchn.Activate()
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormAbonementUchenik"
            Me.Enabled = False
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Connecting skips the SrvConnect check and goes straight to the PIN gate. Without PINs it
    ''' calls ProcSrvDBCnct and treats InfoOu = False as failure, leaving the menus, icons and flags
    ''' unchanged.
    ''' </summary>
    Private Sub mnuSrvConct_Click(sender As Object, e As System.EventArgs) Handles mnuSrvConct.Click
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            ProcSrvDBCnct()

            If InfoOu = False Then Exit Sub
            ' On success the connect item is disabled and the disconnect item enabled, and the
            ' status icons swap, so only one of the two menu items is usable at a time.
            mnuSrvConct.Enabled = False
            mnuSrvDisConct.Enabled = True
            PicBoxSrvCnctOff.Visible = False
            PicBoxSrvCnctOn.Visible = True

            ' FormOtchtObmen is touched only when its open flag is set. Its three indicators turn
            ' green and its "no connection" labels give way to the "connected" ones.
            If FormOtchtObmenOpen = True Then
                FormOtchtObmen.PicBoxServerConnect1.BackColor = Color.Green
                FormOtchtObmen.PicBoxServerConnect2.BackColor = Color.Green
                FormOtchtObmen.PicBoxServerConnect3.BackColor = Color.Green
                FormOtchtObmen.LblSrvNoConnect1.Visible = False
                FormOtchtObmen.LblSrvNoConnect2.Visible = False
                FormOtchtObmen.LblSrvYesConnect1.Visible = True
                FormOtchtObmen.LblSrvYesConnect2.Visible = True
            End If

            ' The flag is set only after the UI has changed. SetDfltVal is then incremented and
            ' ProcSaveSet called before the confirmation box appears.
            SrvConnect = True
            SetDfltVal += 1
            ProcSaveSet()
            MsgBox("Соединение с коллективным сервером установлено.",
                    vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "SrvrConnect"
            ' Unlike the other gated items, this uses ShowDialog, so the handler waits until the
            ' access form closes and does not disable the main form itself.
            FormAccsSyst.ShowDialog(Me)
            FormAccsSyst.Activate()
            Exit Sub
        End If
    End Sub

    Private Sub mnuUpdate_Click(sender As Object, e As System.EventArgs) Handles mnuUpdate.Click
        ' SearchUpdt is raised before FormUpdate is shown, so the flag is already set when that
        ' form opens.
        SearchUpdt = True
        FormUpdate.Show(Me)
        FormUpdate.Activate()
    End Sub

    Private Sub mnuInstruction_Click(sender As Object, e As System.EventArgs) Handles mnuInstruction.Click
        ' The three help-site items share this check. Without IntConnct only a warning appears;
        ' otherwise Process.Start hands the address to the system's default handler.
        If IntConnct = False Then
            MsgBox("Отстутствует подключение к сети Интернет. Переключиться на сайт программы невозможно.",
                   vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
        Else
            Process.Start("https://books-help.example/videokurs")
        End If
    End Sub

    Private Sub mnuSuggestion_Click(sender As Object, e As System.EventArgs) Handles mnuSuggestion.Click
        If IntConnct = False Then
            MsgBox("Отстутствует подключение к сети Интернет. Переключиться на сайт программы невозможно.",
                   vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
        Else
            Process.Start("https://books-help.example/podderzhka/predlozheniya-polzovatelej")
        End If
    End Sub

    Private Sub mnuReportError_Click(sender As Object, e As System.EventArgs) Handles mnuReportError.Click
        If IntConnct = False Then
            MsgBox("Отстутствует подключение к сети Интернет. Переключиться на сайт программы невозможно.",
                   vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
        Else
            Process.Start("https://books-help.example/podderzhka/oshibki-i-netochnosti")
        End If
    End Sub

    ''' <summary>
    ''' Starts the separate messaging program. It needs a server connection and refuses to start a
    ''' second instance, then derives three pieces from vKeyData(19) and writes them to a settings
    ''' file before launch.
    ''' </summary>
    Private Sub mnuChat_Click(sender As Object, e As System.EventArgs) Handles mnuChat.Click
        Dim rm1 As MsgBoxResult
        Dim rm2 As String
        Dim rm3 As String
        Dim rm4 As String
        Dim rm6 As Integer

        If SrvConnect = False Then
            rm1 = MsgBox("Для запуска системы сообщений необходимо выполнить подключение к серверу." & vbNewLine &
                   "Сделать это сейчас?", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")

            ' Declining ends here. Accepting runs the connect handler through PerformClick, but
            ' this handler still exits, so the user must choose the chat item again once
            ' connected.
            If rm1 = MsgBoxResult.No Then Exit Sub
            mnuSrvConct.PerformClick()
            Exit Sub
        End If

        ' ProcSearchChat fills VariablesKit.SearchProcess. A nonzero length means a chat process
        ' already exists, so nothing further is started.
        ProcSearchChat()
        rm6 = (VariablesKit.SearchProcess.Length)

        If rm6 > 0 Then
            MsgBox("СИСТЕМА СООБЩЕНИЙ УЖЕ ЗАПУЩЕНА",
            vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If rm6 = 0 Then
            ProcChatConnct()
            ' The pieces are positional. For a 50-character value, rm2 is characters 1–17, rm3 is
            ' characters 18–38 (the first 38, then the last 21 of those), and rm4 is characters
            ' 39–50.
            rm2 = Microsoft.VisualBasic.Left(vKeyData(19), 17)
            rm3 = Microsoft.VisualBasic.Left(vKeyData(19), 38)
            rm3 = Microsoft.VisualBasic.Right(rm3, 21)
            rm4 = Microsoft.VisualBasic.Right(vKeyData(19), 12)

            ' The pieces go to a temporary file one per line, in the order middle, tail, head.
            Using rm5 = New StreamWriter(TmpFilePth & "{04f7ad932066ff730bfa331fa}",
                     True, System.Text.Encoding.UTF8)
                rm5.WriteLine(rm3)
                rm5.WriteLine(rm4)
                rm5.WriteLine(rm2)
            End Using

            ' vCopy reads the temporary file and produces slf10.slf in the settings folder. The
            ' temporary file is deleted right after, so only the settings copy remains.
            vCopy("compromateSQL", TmpFilePth & "{04f7ad932066ff730bfa331fa}", SetFilePth & "slf10.slf", True)
            File.Delete(TmpFilePth & "{04f7ad932066ff730bfa331fa}")

            ' The executable is checked in the startup folder before launch, and the started
            ' Process is kept in myChatProcess.
            If IO.File.Exists(Application.StartupPath & "\ChatBiblio.exe") Then
                myChatProcess = System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "ChatBiblio.exe"))
            Else
                MsgBox("Файл модуля системы сообщений удален, либо поврежден." & vbNewLine &
                       "Перезапуск программы может помочь в устранении возникшей проблемы",
                vbExclamation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each info-panel item has three cases. A hidden panel is shown on this page; a visible panel
    ''' on another page switches to this one; a visible panel already on this page is hidden. Page
    ''' selection goes through the panel's hidden buttons.
    ''' </summary>
    Private Sub mnuPageInform_Click(sender As Object, e As System.EventArgs) Handles mnuPageInform.Click
        If SeePageInform = False Then
            mnuPageInform.Checked = True
            InfoPanSeeOn()
            BttSeeMessage.PerformClick()
            Exit Sub
        End If

        ' When the panel is visible on another page, this item is checked, the other four are
        ' unchecked, and the page button selects this page.
        If SeePageInform = True And MessageOpen = False Then
            mnuPageInform.Checked = True
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            BttSeeMessage.PerformClick()
            Exit Sub
        End If

        ' Choosing the item for the page already shown hides the whole panel.
        If SeePageInform = True And MessageOpen = True Then
            InfoPanSeeOff()
            Exit Sub
        End If
    End Sub

    Private Sub mnuMyNotes_Click(sender As Object, e As System.EventArgs) Handles mnuMyNotes.Click
        ' Same three-case toggle as the information page, using MyNotesOpen and BttSeeMyNotes.
        If SeePageInform = False Then
            mnuMyNotes.Checked = True
            InfoPanSeeOn()
            BttSeeMyNotes.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And MyNotesOpen = False Then
            mnuMyNotes.Checked = True
            mnuPageInform.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            BttSeeMyNotes.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And MyNotesOpen = True Then
            InfoPanSeeOff()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Opens up to three floating panels, cascading each 100 pixels right and down from the one
    ''' before. BlackRecKolvo counts the openings; it is only ever increased here.
    ''' </summary>
    Private Sub mnuBlackRec_Click(sender As Object, e As System.EventArgs) Handles mnuBlackRec.Click
        ' The very first use also checks the menu item; later openings leave the check mark as it
        ' is.
        If BlackRecKolvo = 0 Then
            mnuBlackRec.Checked = True
            PanBlackRec01.Location = New Point(10, 90)
            PanBlackRec01.Visible = True
            BlackRecKolvo += 1
            Exit Sub
        End If

        ' A hidden first panel is reopened at its start position and raised, even while panels 2
        ' or 3 are still visible.
        If PanBlackRec01.Visible = False Then
            PanBlackRec01.Location = New Point(10, 90)
            PanBlackRec01.BringToFront()
            PanBlackRec01.Visible = True
            BlackRecKolvo += 1
            Exit Sub
        End If

        ' The second panel sits at (110, 190) and the third at (210, 290), each raised so that the
        ' newest is on top.
        If PanBlackRec01.Visible = True And PanBlackRec02.Visible = False Then
            PanBlackRec02.Location = New Point(110, 190)
            PanBlackRec02.BringToFront()
            PanBlackRec02.Visible = True
            BlackRecKolvo += 1
            Exit Sub
        End If

        If PanBlackRec01.Visible = True And PanBlackRec02.Visible = True And PanBlackRec03.Visible = False Then
            PanBlackRec03.Location = New Point(210, 290)
            PanBlackRec03.BringToFront()
            PanBlackRec03.Visible = True
            BlackRecKolvo += 1
            Exit Sub
        End If

        ' With all three visible the click does nothing, so there are never more than three
        ' panels.
        If PanBlackRec01.Visible = True And PanBlackRec02.Visible = True And PanBlackRec03.Visible = True Then
            Exit Sub
        End If
    End Sub

    Private Sub mnuDolgReminder_Click(sender As Object, e As System.EventArgs) Handles mnuDolgReminder.Click
        ' Same three-case toggle as the information page, using DolgiOpen and BttSeeDolgi.
        If SeePageInform = False Then
            mnuDolgReminder.Checked = True
            InfoPanSeeOn()
            BttSeeDolgi.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And DolgiOpen = False Then
            mnuDolgReminder.Checked = True
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            BttSeeDolgi.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And DolgiOpen = True Then
            InfoPanSeeOff()
            Exit Sub
        End If
    End Sub

    Private Sub mnuVersionInfo_Click(sender As Object, e As System.EventArgs) Handles mnuVersionInfo.Click
        ' Same three-case toggle, using VersionInfoOpen and BttSeeVersionInfo.
        If SeePageInform = False Then
            mnuVersionInfo.Checked = True
            InfoPanSeeOn()
            BttSeeVersionInfo.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And VersionInfoOpen = False Then
            mnuVersionInfo.Checked = True
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuHotHelp.Checked = False
            BttSeeVersionInfo.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And VersionInfoOpen = True Then
            InfoPanSeeOff()
            Exit Sub
        End If
    End Sub

    Private Sub mnuHotHelp_Click(sender As Object, e As System.EventArgs) Handles mnuHotHelp.Click
        ' Same three-case toggle, using HelperOpen and BttSeeHelper.
        If SeePageInform = False Then
            mnuHotHelp.Checked = True
            InfoPanSeeOn()
            BttSeeHelper.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And HelperOpen = False Then
            mnuHotHelp.Checked = True
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            BttSeeHelper.PerformClick()
            Exit Sub
        End If

        If SeePageInform = True And HelperOpen = True Then
            InfoPanSeeOff()
            Exit Sub
        End If
    End Sub

    Private Sub mnuLicenziya_Click(sender As Object, e As System.EventArgs) Handles mnuLicenziya.Click
        ' OpenFormClickMnu is raised before FormLicenziya is shown.
        OpenFormClickMnu = True
        FormLicenziya.Show(Me)
        FormLicenziya.Activate()
    End Sub

    Private Sub mnuAbout_Click(sender As Object, e As System.EventArgs) Handles mnuAbout.Click
        ' The form is modal, so Activate runs only after the dialog has closed.
        FormAbout.ShowDialog(Me)
        FormAbout.Activate()
    End Sub

    Private Sub mnuBackUpsBD_Click(sender As Object, e As System.EventArgs) Handles mnuBackUpsBD.Click
        FormBackUp.Show(Me)
        FormBackUp.Activate()
    End Sub

    ''' <summary>
    ''' Deletes the local database. The attempt is logged first, ResCopyDB runs, the user confirms,
    ''' and then the PIN gate applies; only the direct path deletes files here.
    ''' </summary>
    Private Sub mnuDelBD_Click(sender As Object, e As System.EventArgs) Handles mnuDelBD.Click
        Dim DelDbAns As MsgBoxResult

        If LogEnabled = True Then
            Using LogDelDb = New StreamWriter(VariablesKit.LogFilePth,
                        True, System.Text.Encoding.UTF8)
                LogDelDb.WriteLine(TimeString & "  " & "Попытка очистки локальной базы данных...")
            End Using
        End If

        ' ResCopyDB runs before any confirmation and must leave DeleteDB True for the deletion to
        ' continue.
        ResCopyDB()

        If DeleteDB = False Then Exit Sub

        DelDbAns = MsgBox("ПРЕДУПРЕЖДЕНИЕ" & vbNewLine & vbNewLine &
        "Если продолжить, рабочая база данных будет безвозватно удалена. " &
        "Вам будет предложено создать новую базу данных или восстановить " &
        "резервную копию, если она есть." & vbNewLine & vbNewLine &
        "Для продолжения нажмите - Ok," & vbNewLine &
        "Для выхода нажмите - ОТМЕНА",
        vbOKCancel + vbCritical, "Школьная БИБЛИОТЕКА")

        If DelDbAns = MsgBoxResult.Cancel Then Exit Sub

        ' The lockout check comes after confirmation, so a locked-out user sees the warning dialog
        ' before being stopped.
        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            ' Both the work and run database files are deleted, with DoEvents between steps so the
            ' UI keeps processing messages. NoDBFileExist then runs, and any work database that
            ' exists afterwards is copied over the run path.
            If IO.File.Exists(FlPthWrkDB) Then IO.File.Delete(FlPthWrkDB)
            System.Windows.Forms.Application.DoEvents()
            If IO.File.Exists(FlPthRunDB) Then IO.File.Delete(FlPthRunDB)
            System.Windows.Forms.Application.DoEvents()
            NoDBFileExist()
            System.Windows.Forms.Application.DoEvents()
            If IO.File.Exists(FlPthWrkDB) Then IO.File.Copy(FlPthWrkDB, FlPthRunDB, True)
        End If

        ' The PIN path exits before the completion entry, so "Очистка ... выполнена" is logged
        ' only for the direct path.
        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "DelDB"
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Me.Enabled = False
            Exit Sub
        End If

        If LogEnabled = True Then
            Using LogDelDb = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogDelDb.WriteLine(TimeString & "  " & "Очистка локальной базы данных выполнена.")
            End Using
        End If
    End Sub

    Private Sub mnuWriteOff_Click(sender As Object, e As System.EventArgs) Handles mnuWriteOff.Click
        ' WriteActOff True selects write-off and False (next item) its reversal. Both open
        ' FormBooksSpisanie, or with PINs the access form with tag "FormSpisanie". Here the main
        ' form is disabled after the child is shown.
        VariablesKit.WriteActOff = True

        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            FormBooksSpisanie.Show(Me)
            FormBooksSpisanie.Activate()
            Me.Enabled = False
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormSpisanie"
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Me.Enabled = False
            Exit Sub
        End If
    End Sub

    Private Sub mnuWriteOffReturn_Click(sender As Object, e As System.EventArgs) Handles mnuWriteOffReturn.Click
        ' Reversal counterpart of the item above; only WriteActOff differs.
        VariablesKit.WriteActOff = False

        If FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine &
                       "Повторная попытка возможна не ранее, чем в " &
                       VariablesKit.FrmSetBlTm.AddMinutes(3), vbInformation + vbOKOnly, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        If PinsUseYes = False Then
            FormBooksSpisanie.Show(Me)
            FormBooksSpisanie.Activate()
            Me.Enabled = False
            Exit Sub
        End If

        If PinsUseYes = True Then
            VariablesKit.FrmOpnAcss = "FormSpisanie"
            FormAccsSyst.Show(Me)
            FormAccsSyst.Activate()
            Me.Enabled = False
            Exit Sub
        End If
    End Sub

End Class
