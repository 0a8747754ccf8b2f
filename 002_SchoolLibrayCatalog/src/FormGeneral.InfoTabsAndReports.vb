' Drives the side info area of the main window and the menu entries that open other forms. Five
' side buttons each bring one panel to the front and mark their button and matching menu item as
' active. Each also resets the other four and sets its own open flag in VariablesKit while
' clearing the other four flags; a set flag makes a second click on the active button do nothing.
' The PIN-guarded menu paths share FrmSetBlck, which TimerPinBlock clears once its minute counter
' reaches 3. Those paths either open their target form or hand its name to FormAccsSyst through
' FrmOpnAcss. The report entries show owned forms, and the close and save entries act only on
' forms whose open flags are set.
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the side area to PanMessage. The selected button moves left to x=2 and gets its _02
    ''' image, while the rest sit at x=7 with _01 images. Each button has a fixed vertical slot (10,
    ''' 115, 220, 325 and 430), so every handler rewrites all five positions instead of tracking
    ''' which button was active before.
    ''' </summary>
    Private Sub BttSeeMessage_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeMessage.Click
        ' Setting the flag first, and leaving early when it is already set, turns a repeated click
        ' on the active button into a no-op: BttMsgAll is not clicked again and PageInformSaveSet
        ' is not rerun.
        If VariablesKit.MessageOpen = True Then Exit Sub
        VariablesKit.MessageOpen = True
        PanMessage.BringToFront()
        BttSeeMessage.Location = New Point(2, 10)
        BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_02
        BttSeeMyNotes.Location = New Point(7, 115)
        BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
        BttSeeDolgi.Location = New Point(7, 220)
        BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
        BttSeeVersionInfo.Location = New Point(7, 325)
        BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
        BttSeeHelper.Location = New Point(7, 430)
        BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
        mnuMyNotes.Checked = False
        mnuDolgReminder.Checked = False
        mnuVersionInfo.Checked = False
        mnuHotHelp.Checked = False
        mnuPageInform.Checked = True
        ' The other four flags are cleared so their buttons run in full on their next click;
        ' without this a panel visited once would stay locked out.
        If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
        If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
        If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
        If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
        PicBoxNew01.Visible = False
        ' DoEvents lets the panel switch and button moves repaint before the list is rebuilt
        ' through BttMsgAll's own Click handler, which PerformClick raises before returning.
        Application.DoEvents()
        BttMsgAll.PerformClick()
        Application.DoEvents()
        ' Runs last in each of the five switch handlers, after the flags and menu checks are
        ' already in their new state.
        PageInformSaveSet()
    End Sub

    ''' <summary>
    ''' Same switch pattern for PanMyNotes, but instead of clicking a list button it regenerates
    ''' content through HtmlPageCreate once the new layout has been painted.
    ''' </summary>
    Private Sub BttSeeMyNotes_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeMyNotes.Click
        If VariablesKit.MyNotesOpen = True Then Exit Sub
        VariablesKit.MyNotesOpen = True
        PanMyNotes.BringToFront()
        BttSeeMyNotes.Location = New Point(2, 115)
        BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_02
        BttSeeMessage.Location = New Point(7, 10)
        BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
        BttSeeDolgi.Location = New Point(7, 220)
        BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
        BttSeeVersionInfo.Location = New Point(7, 325)
        BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
        BttSeeHelper.Location = New Point(7, 430)
        BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
        mnuPageInform.Checked = False
        mnuDolgReminder.Checked = False
        mnuVersionInfo.Checked = False
        mnuHotHelp.Checked = False
        mnuMyNotes.Checked = True
        If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
        If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
        If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
        If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
        Application.DoEvents()
        HtmlPageCreate()
        PageInformSaveSet()
    End Sub

    ''' <summary>
    ''' Switch for PanDolgi, which also fills, clicks through and sums the three DT_Dolg tables
    ''' before the panel is brought forward.
    ''' </summary>
    Private Sub BttSeeDolgi_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeDolgi.Click
        If VariablesKit.DolgiOpen = True Then Exit Sub
        VariablesKit.DolgiOpen = True
        ' LblFieldSeeOff ends visible only when DtbsSeeAll is False and RmndrSeeOff is False. For
        ' example, DtbsSeeAll=False with RmndrSeeOff=True shows it at the first test and hides it
        ' again at the second, and DtbsSeeAll=True hides it whatever RmndrSeeOff holds.
        If VariablesKit.DtbsSeeAll = False Then
            LblFieldSeeOff.Visible = True
        End If
        If VariablesKit.DtbsSeeAll = False And VariablesKit.RmndrSeeOff = True Then
            LblFieldSeeOff.Visible = False
        End If
        If VariablesKit.DtbsSeeAll = True Then
            LblFieldSeeOff.Visible = False
        End If
        ' ProcSeeDolgi runs only while DT_DolgKlss is still Nothing, so the tables are built on
        ' the first visit and later visits reuse the rows loaded then.
        If DT_DolgKlss Is Nothing Then
            ProcSeeDolgi()
            Application.DoEvents()
        End If
        ' Each table with rows gets its button enabled and clicked, in the order Klss, AbnmPrpd,
        ' AbnmUch, so the handler of the last non-empty table in that order runs last; an empty
        ' table leaves its button disabled.
        If DT_DolgKlss.Rows.Count > 0 Then
            BttSeeDlgKlss.Enabled = True
            BttSeeDlgKlss.PerformClick()
            PicBoxSeeDolg.Visible = True
        Else
            BttSeeDlgKlss.Enabled = False
        End If
        ' PicBoxSeeDolg is shown as soon as any one of the three tables has rows.
        If DT_DolgAbnmPrpd.Rows.Count > 0 Then
            BttSeeDlgAbnmPrpd.Enabled = True
            BttSeeDlgAbnmPrpd.PerformClick()
            PicBoxSeeDolg.Visible = True
        Else
            BttSeeDlgAbnmPrpd.Enabled = False
        End If
        If DT_DolgAbnmUch.Rows.Count > 0 Then
            BttSeeDlgAbnmUch.Enabled = True
            BttSeeDlgAbnmUch.PerformClick()
            PicBoxSeeDolg.Visible = True
        Else
            BttSeeDlgAbnmUch.Enabled = False
        End If
        ' LblNoDolg is shown and PicBoxSeeDolg hidden only when all three tables are empty.
        If DT_DolgKlss.Rows.Count = 0 And DT_DolgAbnmPrpd.Rows.Count = 0 And DT_DolgAbnmUch.Rows.Count = 0 Then
            LblNoDolg.Visible = True
            PicBoxSeeDolg.Visible = False
        End If
        PanDolgi.BringToFront()
        BttSeeDolgi.Location = New Point(2, 220)
        BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_02
        BttSeeMessage.Location = New Point(7, 10)
        BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
        BttSeeMyNotes.Location = New Point(7, 115)
        BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
        BttSeeVersionInfo.Location = New Point(7, 325)
        BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
        BttSeeHelper.Location = New Point(7, 430)
        BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
        mnuPageInform.Checked = False
        mnuMyNotes.Checked = False
        mnuVersionInfo.Checked = False
        mnuHotHelp.Checked = False
        mnuDolgReminder.Checked = True
        If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
        If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
        If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
        If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
        Application.DoEvents()
        LblDolgSeeInfo.Visible = False
        PageInformSaveSet()
        ' ListReminderOpen is set here and in no other handler of this file.
        VariablesKit.ListReminderOpen = True
        ' Adds up column index 4 of every DT_DolgKlss row, converting each cell with CInt; two
        ' rows holding 2 and 3 give 5. When the table has no rows the sum is skipped and
        ' LblSumDolg keeps its previous text.
        If DT_DolgKlss.Rows.Count > 0 Then
            Dim SumDolg As Integer = 0
            For n As Integer = 0 To DT_DolgKlss.Rows.Count - 1
                SumDolg = SumDolg + CInt(DT_DolgKlss.AsEnumerable(n)(4))
            Next
            ' The Integer total is converted implicitly to the label's text.
            LblSumDolg.Text = SumDolg
        End If
    End Sub

    ''' <summary>
    ''' Switch for PanVersionInfo with no content refresh: it changes only the layout, menu checks
    ''' and flags, then saves through PageInformSaveSet.
    ''' </summary>
    Private Sub BttSeeVersionInfo_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeVersionInfo.Click
        If VariablesKit.VersionInfoOpen = True Then Exit Sub
        VariablesKit.VersionInfoOpen = True
        PanVersionInfo.BringToFront()
        BttSeeVersionInfo.Location = New Point(2, 325)
        BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_02
        BttSeeMessage.Location = New Point(7, 10)
        BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
        BttSeeMyNotes.Location = New Point(7, 115)
        BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
        BttSeeDolgi.Location = New Point(7, 220)
        BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
        BttSeeHelper.Location = New Point(7, 430)
        BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_01
        mnuPageInform.Checked = False
        mnuMyNotes.Checked = False
        mnuDolgReminder.Checked = False
        mnuHotHelp.Checked = False
        mnuVersionInfo.Checked = True
        If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
        If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
        If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
        If VariablesKit.HelperOpen = True Then VariablesKit.HelperOpen = False
        Application.DoEvents()
        PageInformSaveSet()
    End Sub

    ''' <summary>
    ''' Switch for PanHelper, with the same shape as the version-info handler.
    ''' </summary>
    Private Sub BttSeeHelper_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeHelper.Click
        If VariablesKit.HelperOpen = True Then Exit Sub
        VariablesKit.HelperOpen = True
        PanHelper.BringToFront()
        BttSeeHelper.Location = New Point(2, 430)
        BttSeeHelper.Image = My.Resources.Resource1.btt_pohelp_02
        BttSeeMessage.Location = New Point(7, 10)
        BttSeeMessage.Image = My.Resources.Resource1.btt_uvedoml_01
        BttSeeMyNotes.Location = New Point(7, 115)
        BttSeeMyNotes.Image = My.Resources.Resource1.btt_mynote_01
        BttSeeDolgi.Location = New Point(7, 220)
        BttSeeDolgi.Image = My.Resources.Resource1.btt_dolgi_01
        BttSeeVersionInfo.Location = New Point(7, 325)
        BttSeeVersionInfo.Image = My.Resources.Resource1.btt_poinfo_01
        mnuPageInform.Checked = False
        mnuMyNotes.Checked = False
        mnuDolgReminder.Checked = False
        mnuVersionInfo.Checked = False
        mnuHotHelp.Checked = True
        If VariablesKit.MessageOpen = True Then VariablesKit.MessageOpen = False
        If VariablesKit.MyNotesOpen = True Then VariablesKit.MyNotesOpen = False
        If VariablesKit.DolgiOpen = True Then VariablesKit.DolgiOpen = False
        If VariablesKit.VersionInfoOpen = True Then VariablesKit.VersionInfoOpen = False
        Application.DoEvents()
        PageInformSaveSet()
    End Sub

    ''' <summary>
    ''' All five close buttons call InfoPanSeeOff, so closing any panel goes through that one
    ''' routine.
    ''' </summary>
    Private Sub BttMessageClose_Click(sender As System.Object, e As System.EventArgs) Handles BttMessageClose.Click
        InfoPanSeeOff()
    End Sub

    Private Sub BttMyNotesClose_Click(sender As System.Object, e As System.EventArgs) Handles BttMyNotesClose.Click
        InfoPanSeeOff()
    End Sub

    Private Sub BttDolgiClose_Click(sender As System.Object, e As System.EventArgs) Handles BttDolgiClose.Click
        InfoPanSeeOff()
    End Sub

    Private Sub BttVersionInfoClose_Click(sender As System.Object, e As System.EventArgs) Handles BttVersionInfoClose.Click
        InfoPanSeeOff()
    End Sub

    Private Sub BttHelperClose_Click(sender As System.Object, e As System.EventArgs) Handles BttHelperClose.Click
        InfoPanSeeOff()
    End Sub

    Private Sub mnuSelectBooks_Click(sender As System.Object, e As System.EventArgs) Handles mnuSelectBooks.Click
    End Sub

    ''' <summary>
    ''' Counts ticks into timesec and timemin. Starting from 0/0, tick 60 makes timemin 1 and tick
    ''' 180 makes it 3. In that same tick both counters and NumbersTry are reset, the timer stops
    ''' and the FrmSetBlck block is lifted.
    ''' </summary>
    Private Sub TimerPinBlock_Tick(sender As System.Object, e As System.EventArgs) Handles TimerPinBlock.Tick
        timesec = timesec + 1
        If timesec = 60 Then
            timemin = timemin + 1
            timesec = 0
        End If
        ' The minute check runs on every tick right after the rollover, so the block lifts on the
        ' tick that completes the third minute, not one tick later.
        If timemin = 3 Then
            timemin = 0
            timesec = 0
            VariablesKit.NumbersTry = 0
            TimerPinBlock.Enabled = False
            VariablesKit.FrmSetBlck = False
        End If
    End Sub

    ''' <summary>
    ''' Enables mnuMenuView, mnuMenuInfo and mnuMenuWindow before showing the form owned by this
    ''' window; the entry below does the same for FormViewBD.
    ''' </summary>
    Private Sub mnuOpenShortDB_Click(sender As System.Object, e As System.EventArgs) Handles mnuOpenShortDB.Click
        mnuMenuView.Enabled = True
        mnuMenuInfo.Enabled = True
        mnuMenuWindow.Enabled = True
        FormViewBDmin.Show(Me)
    End Sub

    Private Sub mnuOpenExistDB_Click(sender As System.Object, e As System.EventArgs) Handles mnuOpenExistDB.Click
        mnuMenuView.Enabled = True
        mnuMenuInfo.Enabled = True
        mnuMenuWindow.Enabled = True
        FormViewBD.Show(Me)
    End Sub

    ''' <summary>
    ''' The two interface items act as a radio pair. Clicking the unchecked one swaps the checks and
    ''' stores 1 or 2 in IntrfcPref, while clicking the already checked one changes nothing.
    ''' </summary>
    Private Sub mnuDefoltInterface_Click(sender As System.Object, e As System.EventArgs) Handles mnuDefoltInterface.Click
        If mnuDefoltInterface.Checked = False Then
            mnuDefoltInterface.Checked = True
            mnuUserInterface.Checked = False
            VariablesKit.IntrfcPref = 1
        End If
    End Sub

    Private Sub mnuUserInterface_Click(sender As System.Object, e As System.EventArgs) Handles mnuUserInterface.Click
        If mnuUserInterface.Checked = False Then
            mnuDefoltInterface.Checked = False
            mnuUserInterface.Checked = True
            VariablesKit.IntrfcPref = 2
        End If
    End Sub

    ''' <summary>
    ''' DolgSeePan is set before ProcFrmDolgOpen, so the value is already in place whichever form
    ''' ends up opening.
    ''' </summary>
    Private Sub mnuDolghniki_Click(sender As System.Object, e As System.EventArgs) Handles mnuDolghniki.Click
        VariablesKit.DolgSeePan = "PanKlass"
        ProcFrmDolgOpen()
    End Sub

    ''' <summary>
    ''' Opens FormDolghniki under the same PIN rules as the FPU entries. While FrmSetBlck is set,
    ''' only a message appears, giving FrmSetBlTm plus three minutes as the earliest retry.
    ''' Otherwise the form opens directly when PinsUseYes is False, or FormAccsSyst opens with the
    ''' target name in FrmOpnAcss when it is True.
    ''' </summary>
    Friend Sub ProcFrmDolgOpen()
        If VariablesKit.FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                FormDolghniki.Show(Me)
                FormDolghniki.Activate()
                ' Disabling the main form after showing the child keeps input in the opened form;
                ' nothing in this file enables it again.
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                ' FormAccsSyst is given the form to open next only through this shared string, so
                ' it is written before Show.
                VariablesKit.FrmOpnAcss = "FormDolghniki"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' FPUSost is True here and False in mnuNoFPU. It is set in both branches before any form
    ''' shows, so the value is in place for the direct FormFPU and for the path through
    ''' FormAccsSyst.
    ''' </summary>
    Private Sub mnuRealTimeFPU_Click(sender As System.Object, e As System.EventArgs) Handles mnuRealTimeFPU.Click
        If VariablesKit.FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                VariablesKit.FPUSost = True
                FormFPU.Show(Me)
                FormFPU.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormFPU"
                VariablesKit.FPUSost = True
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same path as mnuRealTimeFPU, with FPUSost set to False.
    ''' </summary>
    Private Sub mnuNoFPU_Click(sender As System.Object, e As System.EventArgs) Handles mnuNoFPU.Click
        If VariablesKit.FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                VariablesKit.FPUSost = False
                FormFPU.Show(Me)
                FormFPU.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormFPU"
                VariablesKit.FPUSost = False
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens FormBooksAddHand directly when PINs are off, with FPUSost set to False in both
    ''' branches.
    ''' </summary>
    Private Sub mnuReqAddInFPU_Click(sender As System.Object, e As System.EventArgs) Handles mnuReqAddInFPU.Click
        If VariablesKit.FrmSetBlck = True Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                VariablesKit.FPUSost = False
                FormBooksAddHand.Show(Me)
                FormBooksAddHand.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                ' On the PIN path the name passed is "FormUserFPU", not the form's own name, so
                ' how FormAccsSyst handles that string decides what opens.
                VariablesKit.FrmOpnAcss = "FormUserFPU"
                VariablesKit.FPUSost = False
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Report entries show each form owned by the main window and bring it forward; unlike the PIN
    ''' paths, they leave the main form enabled.
    ''' </summary>
    Private Sub mnuOtchtObespech_Click(sender As System.Object, e As System.EventArgs) Handles mnuOtchtObespech.Click
        FormOtchtObespech.Show(Me)
        FormOtchtObespech.Activate()
    End Sub

    Private Sub mnuSeeExcellFile_Click(sender As System.Object, e As System.EventArgs) Handles mnuSeeExcellFile.Click
        FormOtchtExcel.Show(Me)
        FormOtchtExcel.Activate()
    End Sub

    Private Sub mnuSeeServFilePotrbnst_Click(sender As System.Object, e As System.EventArgs) Handles mnuSeeServFilePotrbnst.Click
        FormOtchtPotrebnost.Show(Me)
        ' Tab index 4, the fifth tab, is selected after Show, so the form's first load has already
        ' run when the tab changes.
        FormOtchtPotrebnost.TabControl1.SelectedIndex = 4
        FormOtchtPotrebnost.Activate()
    End Sub

    ''' <summary>
    ''' ChkBoxSelectSrvOtchtSee is checked after Show in the same way, once FormOtchtObespech has
    ''' loaded.
    ''' </summary>
    Private Sub mnuSeeServFileObspchnst_Click(sender As System.Object, e As System.EventArgs) Handles mnuSeeServFileObspchnst.Click
        FormOtchtObespech.Show(Me)
        FormOtchtObespech.ChkBoxSelectSrvOtchtSee.Checked = True
        FormOtchtObespech.Activate()
    End Sub

    Private Sub mnuObespechOtherOU_Click(sender As System.Object, e As System.EventArgs) Handles mnuObespechOtherOU.Click
        FormOtchtObespechOtherOU.Show(Me)
        FormOtchtObespechOtherOU.Activate()
    End Sub

    Private Sub mnuPotrebnostOtherOU_Click(sender As System.Object, e As System.EventArgs) Handles mnuPotrebnostOtherOU.Click
        FormOtchtPotrebnostOtherOU.Show(Me)
        FormOtchtPotrebnostOtherOU.Activate()
    End Sub

    Private Sub mnuKSU_Click(sender As System.Object, e As System.EventArgs) Handles mnuKSU.Click
        FormKSU.Show(Me)
        FormKSU.Activate()
    End Sub

    Private Sub mnuPostuplenie_Click(sender As System.Object, e As System.EventArgs) Handles mnuPostuplenie.Click
        FormOtchtPostuplenie.Show(Me)
        FormOtchtPostuplenie.Activate()
    End Sub

    Private Sub mnuPotrebnost_Click(sender As System.Object, e As System.EventArgs) Handles mnuPotrebnost.Click
        FormOtchtPotrebnost.Show(Me)
        FormOtchtPotrebnost.Activate()
    End Sub

    ''' <summary>
    ''' FrmOpnAcss is cleared first so no target name left by an earlier access request is still
    ''' stored when FormOtchtObmen opens.
    ''' </summary>
    Private Sub mnuObmen_Click(sender As System.Object, e As System.EventArgs) Handles mnuObmen.Click
        VariablesKit.FrmOpnAcss = ""
        FormOtchtObmen.Show(Me)
        FormOtchtObmen.Activate()
    End Sub

    Private Sub mnuSpisanie_Click(sender As System.Object, e As System.EventArgs) Handles mnuSpisanie.Click
        FormOtchtSpisanie.Show(Me)
        FormOtchtSpisanie.Activate()
    End Sub

    ''' <summary>
    ''' Without an internet connection only a warning appears. Otherwise LclVersFPU picks one of
    ''' four package addresses on IpAdrSite: any value up to 201809, exactly 201907 or 201911,
    ''' exactly 202001, or exactly 202105. Any other value, such as 201812, matches no branch and
    ''' nothing opens.
    ''' </summary>
    Private Sub mnuDowloadCovers_Click(sender As System.Object, e As System.EventArgs) Handles mnuDowloadCovers.Click
        If VariablesKit.IntConnct = False Then
            MsgBox("Отстутствует подключение к сети Интернет. Выполнить загрузку пакета изображений невозможно.", vbExclamation, "Школьная БИБЛИОТЕКА")
        ElseIf VariablesKit.LclVersFPU <= 201809 Then
            ' Process.Start hands the address to the system, which opens it with its default
            ' handler for that address type.
            System.Diagnostics.Process.Start("http://" & VariablesKit.IpAdrSite & "/images/loadimg/df078fcadfa30029a/CoversIMG2018.exe")
        ElseIf VariablesKit.LclVersFPU = 201907 Or VariablesKit.LclVersFPU = 201911 Then
            System.Diagnostics.Process.Start("http://" & VariablesKit.IpAdrSite & "/images/loadimg/df0we7fyk3e002-9a/CoversIMG2019.exe")
        ElseIf VariablesKit.LclVersFPU = 202001 Then
            System.Diagnostics.Process.Start("http://" & VariablesKit.IpAdrSite & "/images/loadimg/dt03e002-9awe7fyk/CoversIMG2020.exe")
        ElseIf VariablesKit.LclVersFPU = 202105 Then
            System.Diagnostics.Process.Start("http://" & VariablesKit.IpAdrSite & "/images/loadimg/dt01rfbr-qa34gv-v/CoversIMG2021.exe")
        End If
    End Sub

    Private Sub mnuOpenFileExcel_Click(sender As System.Object, e As System.EventArgs) Handles mnuOpenFileExcel.Click
        ProcedureOpenFileExcel()
    End Sub

    ''' <summary>
    ''' Closes only the report forms whose open flags are set, then disables its own menu item until
    ''' something enables it again.
    ''' </summary>
    Private Sub mnuCloseFileExcel_Click(sender As System.Object, e As System.EventArgs) Handles mnuCloseFileExcel.Click
        If VariablesKit.FormOtchtExcelOpen = True Then FormOtchtExcel.Close()
        If VariablesKit.FormOtchtPotrebnostOpen = True Then FormOtchtPotrebnost.Close()
        If VariablesKit.FormOtchtObespechOpen = True Then FormOtchtObespech.Close()
        If VariablesKit.FormOtchtPostuplenieOpen = True Then FormOtchtPostuplenie.Close()
        If VariablesKit.FormOtchtSpisanieOpen = True Then FormOtchtSpisanie.Close()
        mnuCloseFileExcel.Enabled = False
    End Sub

    ''' <summary>
    ''' Acts only when FormOtchtExcel is flagged open: it focuses that form and runs its
    ''' ButtonOtchetSaveAs Click handler. Otherwise the menu item does nothing.
    ''' </summary>
    Private Sub mnuSaveFileExcel_Click(sender As System.Object, e As System.EventArgs) Handles mnuSaveFileExcel.Click
        If VariablesKit.FormOtchtExcelOpen = True Then
            FormOtchtExcel.Focus()
            FormOtchtExcel.ButtonOtchetSaveAs.PerformClick()
        End If
    End Sub

End Class
