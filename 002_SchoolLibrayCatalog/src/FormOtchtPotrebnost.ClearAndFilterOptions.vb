' Handlers for a form that builds textbook lists per class parallel, in two groups. The clear
' buttons ask for Yes/No confirmation, then empty either the list of the parallel held in
' vParallelPotrebSelect or, through ListClear, every list. The filter check boxes and radio
' buttons store their choice in fields shared with the rest of the class (ReqType, WhereObmen,
' WhereOlded, WhereSpisn, WhereSpisn2, Books12Only) and then press BttDataNewReading. That button
' re-selects the current parallel's radio button so its handlers run again with the new settings.
' Each filter field is therefore set before the click that reloads the data.
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat
Imports MySql.Data.MySqlClient


Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the selection for the parallel in vParallelPotrebSelect. Values 0 to 12 each own a
    ''' ListView (LVwParallelN), a radio button (RBttKlassSelectN) and a BlockParll slot. Value 13
    ''' means every parallel at once. A value outside 0 to 13 shows no dialog but still reaches the
    ''' export-button lines at the end.
    ''' </summary>
    Private Sub BttSelectedClear01_Click(sender As System.Object, e As System.EventArgs) Handles BttSelectedClear01.Click
        Select Case vParallelPotrebSelect
            Case 0
                Dim AskLVwClear0 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели подготовительных классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                ' Answering No leaves the method here, so nothing is cleared and the export
                ' buttons keep their current state.
                If AskLVwClear0 = MsgBoxResult.No Then Exit Sub
                ' Only the preparatory-class branch shows this label; the other single-parallel
                ' branches leave it untouched.
                LblPrdmtSeeInfo.Visible = True
                If AskLVwClear0 = MsgBoxResult.Yes Then
                    ' Items are removed from the last index down to 0, so each RemoveAt leaves the
                    ' indices still to be visited unchanged. With 3 items, the loop removes index
                    ' 2, then 1, then 0. An empty list gives Count - 1 = -1, and the loop body
                    ' never runs.
                    For i = LVwParallel0.Items.Count - 1 To 0 Step -1
                        LVwParallel0.Items.RemoveAt(i)
                    Next
                    ' Resetting the colour and clearing BlockParll(0) return this parallel's
                    ' button and flag to their uncleared state, matching the emptied list; every
                    ' single-parallel branch below does the same for its own index.
                    RBttKlassSelect0.BackColor = Color.Gainsboro
                    BlockParll(0) = False
                End If
            Case 1
                Dim AskLVwClear1 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 1-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear1 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear1 = MsgBoxResult.Yes Then
                    For i = LVwParallel1.Items.Count - 1 To 0 Step -1
                        LVwParallel1.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect1.BackColor = Color.Gainsboro
                    BlockParll(1) = False
                End If
            Case 2
                Dim AskLVwClear2 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 2-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear2 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear2 = MsgBoxResult.Yes Then
                    For i = LVwParallel2.Items.Count - 1 To 0 Step -1
                        LVwParallel2.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect2.BackColor = Color.Gainsboro
                    BlockParll(2) = False
                End If
            Case 3
                Dim AskLVwClear3 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 3-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear3 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear3 = MsgBoxResult.Yes Then
                    For i = LVwParallel3.Items.Count - 1 To 0 Step -1
                        LVwParallel3.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect3.BackColor = Color.Gainsboro
                    BlockParll(3) = False
                End If
            Case 4
                Dim AskLVwClear4 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 4-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear4 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear4 = MsgBoxResult.Yes Then
                    For i = LVwParallel4.Items.Count - 1 To 0 Step -1
                        LVwParallel4.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect4.BackColor = Color.Gainsboro
                    BlockParll(4) = False
                End If
            Case 5
                Dim AskLVwClear5 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 5-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear5 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear5 = MsgBoxResult.Yes Then
                    For i = LVwParallel5.Items.Count - 1 To 0 Step -1
                        LVwParallel5.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect5.BackColor = Color.Gainsboro
                    BlockParll(5) = False
                End If
            Case 6
                Dim AskLVwClear6 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 6-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear6 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear6 = MsgBoxResult.Yes Then
                    For i = LVwParallel6.Items.Count - 1 To 0 Step -1
                        LVwParallel6.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect6.BackColor = Color.Gainsboro
                    BlockParll(6) = False
                End If
            Case 7
                Dim AskLVwClear7 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 7-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear7 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear7 = MsgBoxResult.Yes Then
                    For i = LVwParallel7.Items.Count - 1 To 0 Step -1
                        LVwParallel7.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect7.BackColor = Color.Gainsboro
                    BlockParll(7) = False
                End If
            Case 8
                Dim AskLVwClear8 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 8-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear8 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear8 = MsgBoxResult.Yes Then
                    For i = LVwParallel8.Items.Count - 1 To 0 Step -1
                        LVwParallel8.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect8.BackColor = Color.Gainsboro
                    BlockParll(8) = False
                End If
            Case 9
                Dim AskLVwClear9 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 9-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear9 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear9 = MsgBoxResult.Yes Then
                    For i = LVwParallel9.Items.Count - 1 To 0 Step -1
                        LVwParallel9.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect9.BackColor = Color.Gainsboro
                    BlockParll(9) = False
                End If
            Case 10
                Dim AskLVwClear10 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 10-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear10 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear10 = MsgBoxResult.Yes Then
                    For i = LVwParallel10.Items.Count - 1 To 0 Step -1
                        LVwParallel10.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect10.BackColor = Color.Gainsboro
                    BlockParll(10) = False
                End If
            Case 11
                Dim AskLVwClear11 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 11-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear11 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear11 = MsgBoxResult.Yes Then
                    For i = LVwParallel11.Items.Count - 1 To 0 Step -1
                        LVwParallel11.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect11.BackColor = Color.Gainsboro
                    BlockParll(11) = False
                End If
            Case 12
                Dim AskLVwClear12 As MsgBoxResult = MsgBox("Очистить список выбранных учебников на параллели 12-х классов?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwClear12 = MsgBoxResult.No Then Exit Sub
                If AskLVwClear12 = MsgBoxResult.Yes Then
                    For i = LVwParallel12.Items.Count - 1 To 0 Step -1
                        LVwParallel12.Items.RemoveAt(i)
                    Next
                    RBttKlassSelect12.BackColor = Color.Gainsboro
                    BlockParll(12) = False
                End If
            ' Case 13 handles all parallels together. It resets every radio button colour itself
            ' and then calls ListClear. The message tells the user to switch to a single parallel
            ' to clear only that one.
            Case 13
                Dim AskLVwDbreakClear As MsgBoxResult = MsgBox("Очистить списки выбранных учебников (общий и на всех параллелях)?" & vbNewLine + vbNewLine + _
                                                               "Если необходимо очистить выбор на какой-то единичной параллели - просто перейдите на данную паралель " & _
                                                               "и нажмите кнопку 'ОЧИСТИТЬ ВЫБОР'", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                If AskLVwDbreakClear = MsgBoxResult.No Then Exit Sub
                If AskLVwDbreakClear = MsgBoxResult.Yes Then
                    ' All thirteen buttons, 0 through 12, are set back to Gainsboro so that none
                    ' still shows a selection after ListClear.
                    RBttKlassSelect0.BackColor = Color.Gainsboro
                    RBttKlassSelect1.BackColor = Color.Gainsboro
                    RBttKlassSelect2.BackColor = Color.Gainsboro
                    RBttKlassSelect3.BackColor = Color.Gainsboro
                    RBttKlassSelect4.BackColor = Color.Gainsboro
                    RBttKlassSelect5.BackColor = Color.Gainsboro
                    RBttKlassSelect6.BackColor = Color.Gainsboro
                    RBttKlassSelect7.BackColor = Color.Gainsboro
                    RBttKlassSelect8.BackColor = Color.Gainsboro
                    RBttKlassSelect9.BackColor = Color.Gainsboro
                    RBttKlassSelect10.BackColor = Color.Gainsboro
                    RBttKlassSelect11.BackColor = Color.Gainsboro
                    RBttKlassSelect12.BackColor = Color.Gainsboro
                    Call ListClear()
                End If
        End Select

        ' Both export buttons are disabled after any confirmed clear, since the lists they would
        ' export may now be empty. They are also disabled when vParallelPotrebSelect matched no
        ' case.
        BttMoveToExlParll.Enabled = False
        BttMoveToExlPrdmt.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the summary result and all per-parallel lists through ListClear after one
    ''' confirmation. Unlike case 13 of the handler above, it leaves the RBttKlassSelect colours as
    ''' they are.
    ''' </summary>
    Private Sub BttSelectedClear02_Click(sender As System.Object, e As System.EventArgs) Handles BttSelectedClear02.Click
        Dim AskLVwDbreakClear As MsgBoxResult = MsgBox("Очистить сводный результат и списки выбранных учебников на параллелях?" & vbNewLine + vbNewLine + _
                                                       "Если необходимо очистить выбор на какой-то единичной параллели - просто перейдите на данную паралель " & _
                                                       "на вкладке 'АНАЛИЗ ДАННЫХ' и нажмите кнопку 'ОЧИСТИТЬ ВЫБОР'", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        If AskLVwDbreakClear = MsgBoxResult.No Then Exit Sub
        ' The dialog offers only Yes and No, so after the No exit above this line always runs
        ' ListClear.
        If AskLVwDbreakClear = MsgBoxResult.Yes Then Call ListClear()

        ' The export buttons are disabled after the clear, as in the per-parallel handler.
        BttMoveToExlParll.Enabled = False
        BttMoveToExlPrdmt.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same as BttSelectedClear02_Click, with the same prompt and the same ListClear call,
    ''' for a separate button.
    ''' </summary>
    Private Sub BttSelectedClear03_Click(sender As System.Object, e As System.EventArgs) Handles BttSelectedClear03.Click
        Dim AskLVwDbreakClear As MsgBoxResult = MsgBox("Очистить сводный результат и списки выбранных учебников на параллелях?" & vbNewLine + vbNewLine + _
                                                       "Если необходимо очистить выбор на какой-то единичной параллели - просто перейдите на данную паралель " & _
                                                       "на вкладке 'АНАЛИЗ ДАННЫХ' и нажмите кнопку 'ОЧИСТИТЬ ВЫБОР'", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        If AskLVwDbreakClear = MsgBoxResult.No Then Exit Sub
        If AskLVwDbreakClear = MsgBoxResult.Yes Then Call ListClear()

        BttMoveToExlParll.Enabled = False
        BttMoveToExlPrdmt.Enabled = False
    End Sub

    ''' <summary>
    ''' ReqType is 1 when the box is checked and 0 when it is not. The value is then used by the
    ''' reload that follows.
    ''' </summary>
    Private Sub ChkBoxReqType_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxReqType.CheckedChanged
        If ChkBoxReqType.Checked = True Then
            ReqType = 1
        ElseIf ChkBoxReqType.Checked = False Then
            ReqType = 0
        End If
        ' PerformClick raises Click only on an enabled button. BttDataNewReading disables itself
        ' at the end of each run, so every filter handler enables it first and then clicks it.
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets WhereObmen, a condition fragment that begins with " And ", so it must be appended after
    ''' an existing condition. Checked removes the obmen restriction. Unchecked keeps only rows
    ''' whose obmen field is FALSE.
    ''' </summary>
    Private Sub ChkBoxObmen_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxObmen.CheckedChanged
        If ChkBoxObmen.Checked = True Then
            ReqObmen = True
            WhereObmen = ""
        Else
            ReqObmen = False
            WhereObmen = " And ([SchoolBook].[obmen]=FALSE)"
        End If
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' Unchecked keeps only books still within their period: the purchase date kuplen plus actual
    ''' years counted as 365 days each must be later than today. For example, actual = 5 adds 1825
    ''' days to kuplen. Checked drops the condition, so outdated books are included.
    ''' </summary>
    Private Sub ChkBoxOlded_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxOlded.CheckedChanged
        If ChkBoxOlded.Checked = False Then
            WhereOlded = " And (([SchoolBook].[kuplen]+[SchoolBook].[actual]*365)>Date())"
        Else
            WhereOlded = ""
        End If
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' WhereSpisn is a column list and WhereSpisn2 a row condition; both lists give the same eight
    ''' columns in the same order. Unchecked, kolvo is replaced by kolvo - spisano under the same
    ''' alias, and rows with nothing left are dropped. For example, 30 copies with 12 written off
    ''' show 18, while 30 with 30 written off are excluded. Checked, the raw kolvo is returned and
    ''' no rows are dropped.
    ''' </summary>
    Private Sub ChkBoxSpisannye_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxSpisannye.CheckedChanged
        If ChkBoxSpisannye.Checked = False Then
            WhereSpisn = "[SchoolBook].[id],[FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[kolvo]-[SchoolBook].[spisano] as [kolvo],[SchoolBook].[grantobm],[SchoolBook].[spisano],[FPU].[predmetid] "
            WhereSpisn2 = " And ([SchoolBook].[kolvo]-[SchoolBook].[spisano]>0)"
        Else
            WhereSpisn = "[SchoolBook].[id],[FPU].[title],[FPU].[autor],[FPU].[klass],[SchoolBook].[kolvo],[SchoolBook].[grantobm],[SchoolBook].[spisano],[FPU].[predmetid] "
            WhereSpisn2 = ""
        End If
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' Checking the box enables both 12th-class radio buttons and selects "12th class only" by
    ''' default. Unchecking clears and disables both.
    ''' </summary>
    Private Sub ChkBoxKlass12Set_CheckedChanged(sender As Object, e As System.EventArgs) Handles ChkBoxKlass12Set.CheckedChanged
        If ChkBoxKlass12Set.Checked = True Then
            ' The box is disabled while the radio buttons change, because each Checked change can
            ' raise RBttKl12Set12Only_CheckedChanged and start a reload. It is enabled again
            ' below.
            ChkBoxKlass12Set.Enabled = False
            RBttKl12Set12Only.Enabled = True
            RBttKl12Set101112.Enabled = True
            RBttKl12Set12Only.Checked = True            'Просмотреть только книги 12-го класса
        ElseIf ChkBoxKlass12Set.Checked = False Then
            ChkBoxKlass12Set.Enabled = False
            RBttKl12Set12Only.Checked = False
            RBttKl12Set12Only.Enabled = False
            RBttKl12Set101112.Checked = False
            RBttKl12Set101112.Enabled = False
        End If
        ChkBoxKlass12Set.Enabled = True
        ' The handler is called directly so that Books12Only and a reload follow even when setting
        ' Checked raised no event. When it did raise one, the data is read again here a second
        ' time.
        RBttKl12Set12Only_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Books12Only follows this button's Checked state: True shows only 12th-class books, and False
    ''' shows the 10th to 12th classes together. The handler runs on both checking and unchecking,
    ''' and each run reloads the data.
    ''' </summary>
    Private Sub RBttKl12Set12Only_CheckedChanged(sender As Object, e As System.EventArgs) Handles RBttKl12Set12Only.CheckedChanged
        If RBttKl12Set12Only.Checked = True Then
            Books12Only = True                          'Просмотреть только книги 12-го класса
        ElseIf RBttKl12Set12Only.Checked = False Then
            Books12Only = False                         'Просмотреть все книги 10-11-12 классов
        ElseIf RBttKl12Set12Only.Checked = False And _
               RBttKl12Set101112.Checked = False Then
            Books12Only = True                          'Просмотреть только книги 12-го класса
        End If
        ' The button is enabled before clicking it, for the same PerformClick reason as in the
        ' check-box handlers.
        BttDataNewReading.Enabled = True
        BttDataNewReading.PerformClick()
    End Sub

    ''' <summary>
    ''' Re-runs the current parallel's selection. Setting Checked to True on a button that is
    ''' already checked raises no CheckedChanged, so the button is first unchecked and then checked
    ''' again. This makes its handlers run with the filter fields just set.
    ''' </summary>
    Private Sub BttDataNewReading_Click(sender As System.Object, e As System.EventArgs) Handles BttDataNewReading.Click
        ' Only values 0 to 12 toggle a button. When vParallelPotrebSelect is 13 or any other
        ' value, nothing is re-selected, and the button is only disabled.
        Select Case vParallelPotrebSelect
            Case 0
                RBttKlassSelect0.Checked = False
                RBttKlassSelect0.Checked = True
            Case 1
                RBttKlassSelect1.Checked = False
                RBttKlassSelect1.Checked = True
            Case 2
                RBttKlassSelect2.Checked = False
                RBttKlassSelect2.Checked = True
            Case 3
                RBttKlassSelect3.Checked = False
                RBttKlassSelect3.Checked = True
            Case 4
                RBttKlassSelect4.Checked = False
                RBttKlassSelect4.Checked = True
            Case 5
                RBttKlassSelect5.Checked = False
                RBttKlassSelect5.Checked = True
            Case 6
                RBttKlassSelect6.Checked = False
                RBttKlassSelect6.Checked = True
            Case 7
                RBttKlassSelect7.Checked = False
                RBttKlassSelect7.Checked = True
            Case 8
                RBttKlassSelect8.Checked = False
                RBttKlassSelect8.Checked = True
            Case 9
                RBttKlassSelect9.Checked = False
                RBttKlassSelect9.Checked = True
            Case 10
                RBttKlassSelect10.Checked = False
                RBttKlassSelect10.Checked = True
            Case 11
                RBttKlassSelect11.Checked = False
                RBttKlassSelect11.Checked = True
            Case 12
                RBttKlassSelect12.Checked = False
                RBttKlassSelect12.Checked = True
        End Select
        ' The button stays disabled until one of the filter handlers enables it again. Pressing it
        ' therefore reloads only after a setting has changed.
        BttDataNewReading.Enabled = False
    End Sub


End Class
