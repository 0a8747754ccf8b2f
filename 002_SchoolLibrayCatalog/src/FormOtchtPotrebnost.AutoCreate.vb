' Builds the whole textbook-need report in one run: for each grade it feeds every row of that
' grade's grid to the grid's double-click handler, then folds the collected subject data into a
' summary grid. The button handler first locks the form behind a panel and, if earlier results
' exist, asks before clearing them with ListClear. Grades 1 to 11 always run, and grades 0 and 12
' run only when their string flags match. Each grade is selected through its radio button, every
' row is passed to its handler with RowGridSelect pointing at it, and OtchetAddBook runs once per
' grade; UchNotGranted is checked between grades and can end the run early, while AutoCreateFill
' stays True while the grades are processed. When ChkBoxJoinUchbPrdm is checked, the entries in
' PrdmData are merged by subject into either a 17-column grid with stage subtotals or a 13-column
' grid without them, and optional classroom-set rows for up to four subjects are appended before
' the export buttons and locked controls are restored.
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: lock the form, optionally clear old results, walk the grades from 0
    ''' to 12, then build the subject summary and unlock. The grade walk must finish before the
    ''' summary step, because the summary reads PrdmData, which this method reads and edits but
    ''' never fills itself.
    ''' </summary>
    Private Sub BttAutoCreate_Click(sender As System.Object, e As System.EventArgs) Handles BttAutoCreate.Click
        ' One loop counter serves every grade loop and the blank-row loops further down; each For
        ' statement resets it, so its value between loops carries no meaning.
        Dim j As Integer
        ' The hint label is hidden for the whole run, and no path through this method makes it
        ' visible again.
        LblPrdmtSeeInfo.Visible = False
        ' The three group boxes are disabled so the grade choice, settings and buttons cannot be
        ' changed while the radio buttons are switched in code below; the declined dialog and the
        ' normal end of the method enable them again.
        GrBoxKlssSelect.Enabled = False
        GrBoxSet.Enabled = False
        GrBoxBtt.Enabled = False

        ' Message shown for the duration of the calculation.
        LblInfoAction.Text = "Осуществляется автоматический расчет" & vbCrLf & "общей потребности в учебниках"
        ' Maximum is 14 because the bar moves in fourteen steps: 1 once old data is handled, then
        ' one step after each of the thirteen grade stages, grade g leaving Value at g + 2, so
        ' grade 12 ends at 14.
        PrBarAutoSum.Maximum = 14
        ' Value starts at 0 so the bar is empty while the confirmation dialog may still be open.
        PrBarAutoSum.Value = 0
        ' BringToFront moves the panel to the top of the z-order among its siblings before it is
        ' shown, so it is drawn above the controls it shares a parent with.
        PanHideRaschet.BringToFront()
        PanHideRaschet.Visible = True
        PanHideRaschet.Enabled = True
        ' These two panels are disabled together with the group boxes and are re-enabled by the
        ' same two paths.
        PanBttWinState.Enabled = False
        PanBttClose.Enabled = False


        ' Earlier results are detected by either the parallel list having items or the 17-column
        ' grid having rows; the 13-column grid is not part of this test. Or evaluates both sides,
        ' which is harmless here since both are plain count reads.
        If LVwParllAll.Items.Count > 0 Or DgvPrdmtAll17.Rows.Count > 0 Then
            ' A Yes/No box asks before anything is cleared; with the YesNo style the result is
            ' always one of the two cases below, so the Select Case never falls through without
            ' action.
            Select Case MsgBox("В сводном списке уже присутствуют сформированные данные." & vbCrLf & "Если продолжить - все таблицы будут очищенны, и сформируется новая выборка сведений по всем параллелям." & vbCrLf & vbCrLf & "Продолжить автоматическое формирование отчета?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                Case MsgBoxResult.No
                    ' Declining undoes the locking done above for exactly the controls listed here
                    ' and leaves the earlier results untouched.
                    PanHideRaschet.Visible = False
                    PanHideRaschet.Enabled = False
                    GrBoxKlssSelect.Enabled = True
                    GrBoxSet.Enabled = True
                    GrBoxBtt.Enabled = True

                    PanBttWinState.Enabled = True
                    PanBttClose.Enabled = True
                    ' The exit comes before UchNotGranted, AutoCreateFill or the progress value
                    ' are set, so declining leaves both flags as they were.
                    Exit Sub
                Case MsgBoxResult.Yes
                    ' ListClear empties the earlier results before the new run writes into them;
                    ' after it the run continues below with no further prompt.
                    ListClear()
            End Select
        End If

        ' Step 1 of 14 marks that the old data has been dealt with, either because there was none
        ' or because it was cleared.
        PrBarAutoSum.Value = 1
        ' Reset so a value left from an earlier action cannot stop this run at the first check
        ' after grade 0.
        UchNotGranted = False
        ' AutoCreateFill stays True through the grade walk and the summary; every exit after this
        ' point, the early stops and the normal end, sets it back to False.
        AutoCreateFill = True
        ' The button is disabled before the first DoEvents call, so a click queued while messages
        ' are pumped cannot start a nested run of this same handler; this method does not enable
        ' it again.
        BttAutoCreate.Enabled = False

        ' Grade 0 is processed only when Kl00YesNo holds exactly this text; any other value,
        ' Nothing included, skips the block, and the progress still moves to 2.
        If Kl00YesNo = "Klass0ExistsYes" Then 'если есть 0класс...
            ' Setting Checked in code raises CheckedChanged just as a user click would, so
            ' whatever the form does on a grade change happens before this grade's rows are read.
            RBttKlassSelect0.Checked = True
            ' DoEvents processes queued window messages, such as repaints caused by the change of
            ' grade, before the rows are read; because other queued input can also run here, the
            ' buttons and group boxes were disabled first.
            Application.DoEvents()
            ' Each row of the grade grid is passed in turn to the double-click handler, with
            ' RowGridSelect set to its index first. The handler gets this button's sender and
            ' no mouse arguments: a click from the keyboard carries none to convert.
            For j = 0 To DGV_Klass00.Rows.Count - 1
                RowGridSelect = j
                DGV_Klass00_MouseDoubleClick(sender, Nothing)
            Next
            ' OtchetAddBook is called once per grade, after every row of that grade has gone
            ' through the handler, not once per row.
            OtchetAddBook()
        End If
        ' Value 2 is set even when grade 0 was skipped, which keeps the step count fixed at 14 and
        ' the rule Value = grade + 2 after each grade.
        PrBarAutoSum.Value = 2

        ' If UchNotGranted is True after a grade, the run stops before the next grade: the flag is
        ' cleared for the next run, AutoCreateFill is reset, and neither the summary nor the
        ' export buttons are touched.
        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If

        ' Grades 1 to 11 run without a presence check. Each repeats the grade-0 pattern with its
        ' own radio button, grid and handler, followed by OtchetAddBook, a progress step and the
        ' stop check.
        RBttKlassSelect1.Checked = True
        Application.DoEvents()
        ' When the grade grid has no rows the range is 0 To -1 and the body never runs, but
        ' OtchetAddBook is still called for that grade.
        For j = 0 To DGV_Klass01.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass01_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 3

        ' This stop check sits between every pair of grades, so a stop raised while grade 1 is
        ' processed leaves grades 2 to 12 unprocessed and no summary built.
        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' From here to grade 11 the blocks differ only in the radio button, grid and handler names
        ' and in the progress value set afterwards.
        RBttKlassSelect2.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass02.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass02_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 4

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        RBttKlassSelect3.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass03.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass03_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 5

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 4 closes the first stage; its subject values land in column 5 of the 17-column
        ' grid, just before that stage's subtotal in column 6.
        RBttKlassSelect4.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass04.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass04_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 6

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 5 opens the second stage; its values go to column 7 of the 17-column grid and to
        ' column 6 of the 13-column grid.
        RBttKlassSelect5.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass05.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass05_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 7

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        RBttKlassSelect6.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass06.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass06_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 8

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 7 maps to column 9 in the 17-column layout and to column 8 in the 13-column
        ' layout.
        RBttKlassSelect7.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass07.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass07_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 9

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        RBttKlassSelect8.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass08.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass08_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 10

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 9 closes the second stage; its values go to column 11, before the stage subtotal
        ' in column 12.
        RBttKlassSelect9.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass09.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass09_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 11

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 10 opens the last stage; in the 17-column layout its values start the block of
        ' columns 13 to 15 summed into column 16.
        RBttKlassSelect10.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass10.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass10_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 12

        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 11 maps to column 14 of the 17-column grid and column 12 of the 13-column grid.
        RBttKlassSelect11.Checked = True
        Application.DoEvents()
        For j = 0 To DGV_Klass11.Rows.Count - 1
            RowGridSelect = j
            DGV_Klass11_MouseDoubleClick(sender, Nothing)
        Next
        OtchetAddBook()
        PrBarAutoSum.Value = 13

        ' Last stop check before grade 12; grade 12 is reached only if no earlier grade set the
        ' flag.
        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' Grade 12 mirrors grade 0: processed only when Kl12YesNo holds exactly this text,
        ' otherwise skipped with the progress still set to 14.
        If Kl12YesNo = "Klass12ExistsYes" Then 'если есть 12класс...
            RBttKlassSelect12.Checked = True
            Application.DoEvents()
            For j = 0 To DGV_Klass12.Rows.Count - 1
                RowGridSelect = j
                DGV_Klass12_MouseDoubleClick(sender, Nothing)
            Next
            OtchetAddBook()
        End If
        ' Value reaches Maximum here whether or not grade 12 ran.
        PrBarAutoSum.Value = 14

        ' A stop raised during grade 12 itself also skips the export setup and the summary below.
        If UchNotGranted = True Then
            UchNotGranted = False
            AutoCreateFill = False
            Exit Sub
        End If
        ' The parallel export button is enabled only if the parallel list received items, and the
        ' view switches to the second tab, index 1; with an empty list the button is disabled and
        ' the selected tab is left as it was.
        If LVwParllAll.Items.Count > 0 Then
            BttMoveToExlParll.Enabled = True
            TabControl1.SelectedIndex = 1
        Else
            BttMoveToExlParll.Enabled = False
        End If

        ' The subject summary is built only when this box is checked; otherwise the method goes
        ' straight to the subject export button and the unlock steps at the end.
        If ChkBoxJoinUchbPrdm.Checked = True Then

            ' c14 and c14Dup hold column indices for the 17-column grid, c8 and c8Dup for the
            ' 13-column grid; each is set from a grade index 0 to 12 by the Select Case blocks
            ' below.
            Dim c8, c8Dup, c14, c14Dup As Integer

            ' ChkBoxItog chooses the layout: checked gives the 17-column grid with three stage
            ' subtotals and a grand total, unchecked the 13-column grid with one column per grade.
            ' Only the chosen grid is made visible.
            If ChkBoxItog.Checked = True Then
                DgvPrdmtAll17.Visible = True
                DgvPrdmtAll13.Visible = False

                ' One blank row per PrdmData entry is added first, the most rows the merge can
                ' fill. Length / 3 is used as the row count of PrdmData, whose columns 0, 1 and 2
                ' hold the grade index, the cell value and the subject id; e.g. 30 elements give
                ' rows j = 0 to 9.
                For j = 0 To PrdmData.Length / 3 - 1
                    ' Eighteen empty strings, one per column (name, fifteen grade and subtotal
                    ' cells, total); cells the merge never touches stay as empty strings, which
                    ' the blank-row test and the ToString calls below rely on.
                    DgvPrdmtAll17.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                Next
                ' NowRow17 is the next grid row to fill; it advances only for entries that start a
                ' new subject row, never for entries merged into an existing one.
                Dim NowRow17, k, wid As Integer
                NowRow17 = 0
                ' Each entry not already merged starts a row; later entries with the same subject
                ' id are pulled into that row and marked Nothing so this loop skips them when it
                ' reaches them.
                For i As Integer = 0 To PrdmData.Length / 3 - 1
                    ' Entries whose grade index is Nothing either were merged into an earlier row
                    ' or were empty from the start; they get no row of their own.
                    If PrdmData(i, 0) Is Nothing Then Continue For
                    ' The subject id is 1-based: id 1 reads row 0 of DT_UchPrdmt, and column 1 of
                    ' that row is written into the first cell, whose emptiness later decides which
                    ' rows are dropped.
                    DgvPrdmtAll17.Rows(NowRow17).Cells(0).Value = DT_UchPrdmt(PrdmData(i, 2) - 1)(1)
                    ' Grade index to column: grades 0 to 4 go to columns 1 to 5, grades 5 to 9 to
                    ' columns 7 to 11, grades 10 to 12 to columns 13 to 15, leaving 6, 12 and 16
                    ' for the stage subtotals and 17 for the total; e.g. grade 7 lands in column
                    ' 9.
                    Select Case PrdmData(i, 0)
                        Case 0
                            c14 = 1
                        Case 1
                            c14 = 2
                        Case 2
                            c14 = 3
                        Case 3
                            c14 = 4
                        Case 4
                            c14 = 5
                        Case 5
                            c14 = 7
                        Case 6
                            c14 = 8
                        Case 7
                            c14 = 9
                        Case 8
                            c14 = 10
                        Case 9
                            c14 = 11
                        Case 10
                            c14 = 13
                        Case 11
                            c14 = 14
                        Case 12
                            c14 = 15
                    End Select
                    ' Column 1 of the entry is the value shown in that grade's cell of the subject
                    ' row.
                    DgvPrdmtAll17.Rows(NowRow17).Cells(c14).Value = PrdmData(i, 1)
                    'поиск дубликата с таким же Iduchpr
                    For k = i + 1 To PrdmData.Length / 3 - 1
                        ' Entries already consumed are skipped, so one entry is never copied into
                        ' two rows.
                        If PrdmData(k, 0) Is Nothing Then Continue For
                        ' The column is worked out for every later entry but used only when the
                        ' subject ids match.
                        Select Case PrdmData(k, 0)
                            Case 0
                                c14Dup = 1
                            Case 1
                                c14Dup = 2
                            Case 2
                                c14Dup = 3
                            Case 3
                                c14Dup = 4
                            Case 4
                                c14Dup = 5
                            Case 5
                                c14Dup = 7
                            Case 6
                                c14Dup = 8
                            Case 7
                                c14Dup = 9
                            Case 8
                                c14Dup = 10
                            Case 9
                                c14Dup = 11
                            Case 10
                                c14Dup = 13
                            Case 11
                                c14Dup = 14
                            Case 12
                                c14Dup = 15
                        End Select
                        ' A match means the same subject in another grade: its value goes into
                        ' this row at its own grade column. Two entries with the same subject and
                        ' grade would write the same cell, and the later value remains.
                        If PrdmData(k, 2) = PrdmData(i, 2) Then 'если дубликат нашёлся
                            DgvPrdmtAll17.Rows(NowRow17).Cells(c14Dup).Value = PrdmData(k, 1)
                            ' Clearing the grade index marks the entry as consumed; the outer
                            ' loop's Nothing test then skips it, which is what keeps each subject
                            ' to one row. PrdmData is changed in place by this step.
                            PrdmData(k, 0) = Nothing
                        End If
                    Next
                    ' The row advances once per subject, e.g. five entries covering two subjects
                    ' fill rows 0 and 1 only.
                    NowRow17 = NowRow17 + 1
                Next
                'очищаем пустые строки
                For wid = DgvPrdmtAll17.Rows.Count - 1 To 0 Step -1
                    ' Walking from the last row upwards lets RemoveAt drop rows without shifting
                    ' rows still to be checked. A row is dropped when its name cell is still
                    ' blank, which is every pre-added row past the last filled one; e.g. 10
                    ' entries for 4 subjects leave rows 4 to 9 blank, and those six are removed.
                    If DgvPrdmtAll17.Rows(wid).Cells(0).Value = "" Then DgvPrdmtAll17.Rows.RemoveAt(wid)
                Next

                'контрольная сумма на каждый параллель
                Dim SumPKl1, SumPKl2, SumPKl3, num As Integer
                ' For each subject row the stage sums are recomputed from the grade cells: columns
                ' 1-5 into 6, 7-11 into 12, 13-15 into 16, and the three sums into 17.
                For q = 0 To DgvPrdmtAll17.Rows.Count - 1 'построчно 1-11парал
                    SumPKl1 = 0
                    For num = 1 To 5
                        ' Blank cells are skipped; filled cells go through CInt, which rounds a
                        ' fractional number and throws for text that is not numeric.
                        If DgvPrdmtAll17.Rows(q).Cells(num).Value.ToString <> "" Then SumPKl1 += CInt(DgvPrdmtAll17.Rows(q).Cells(num).Value)
                    Next
                    ' A zero subtotal is not written, so the cell keeps its blank string and an
                    ' empty stage stays visually empty. Example: 3 in column 1 and 4 in column 2
                    ' give 7 in column 6.
                    If SumPKl1 <> 0 Then DgvPrdmtAll17.Rows(q).Cells(6).Value = SumPKl1
                    SumPKl2 = 0
                    For num = 7 To 11
                        If DgvPrdmtAll17.Rows(q).Cells(num).Value.ToString <> "" Then SumPKl2 += CInt(DgvPrdmtAll17.Rows(q).Cells(num).Value)
                    Next
                    If SumPKl2 <> 0 Then DgvPrdmtAll17.Rows(q).Cells(12).Value = SumPKl2
                    SumPKl3 = 0
                    For num = 13 To 15
                        If DgvPrdmtAll17.Rows(q).Cells(num).Value.ToString <> "" Then SumPKl3 += CInt(DgvPrdmtAll17.Rows(q).Cells(num).Value)
                    Next
                    If SumPKl3 <> 0 Then DgvPrdmtAll17.Rows(q).Cells(16).Value = SumPKl3
                    ' The grand total is written even when it is 0. Continuing the example with 10
                    ' in column 8 and nothing in columns 13-15: column 12 gets 10, column 16 stays
                    ' blank, column 17 gets 17.
                    DgvPrdmtAll17.Rows(q).Cells(17).Value = SumPKl1 + SumPKl2 + SumPKl3

                Next

                ' Taken before the classroom rows are appended, so it counts only the merged
                ' subject rows plus seven; e.g. 12 subject rows give 19.
                StrExlIdPrdmt = DgvPrdmtAll17.Rows.Count + 7 'просчитываем строки в EXEL
                IdRowPool17Prdmt(StrExlIdPrdmt) = 1 '1-рпзделитель выбора предметов 2-номер колонки... id же названия строки в Excel подсчитываеться ниже и Ничего не значит в Екселе останетьться пустой

                'доп список по выбранным классам !!!
                If RbttNoIzo.Checked = False Or RbttNoMus.Checked = False Or RbttNoTech.Checked = False Or RbttNoFiz.Checked = False Then

                    ' The enclosing test passes when any of the four No options is unchecked;
                    ' inside, a subject's row is added only when its own Klv option is checked,
                    ' and the heading row goes in once, before whichever checked subject comes
                    ' first.
                    If RbttKlvIzo.Checked = True Then
                        ' A row added with a single value fills only the name column; its other
                        ' cells have no value, and since the subtotal pass has already run, that
                        ' pass never reads this row.
                        DgvPrdmtAll17.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                        ' Declared inside the If, so each subject's arrays start at zero. Indices
                        ' 1-5, 7-11 and 13-15 hold per-grade counts, 6, 12 and 16 the stage sums
                        ' and 17 the total, matching the grid columns; index 0 is never set.
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        ' Per grade the count is the shortfall IzoKabnt(g, 1) minus IzoKabnt(g,
                        ' 0), floored at zero, plus UpDwnNewPercent percent of IzoKabnt(g, 0);
                        ' IzoKabnt row g feeds grid column g + 1.
                        StrNull13sum(1) = IzoKabnt(0, 1) - IzoKabnt(0, 0)
                        ' Floor at zero: with 15 in (0, 1) and 20 in (0, 0) the shortfall is -5
                        ' and becomes 0, leaving only the percentage part below.
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        ' With IzoKabnt(0, 0) = 20 and a percent of 10 this adds 2; with a
                        ' shortfall of 25 - 20 = 5 the cell becomes 7. The division is floating
                        ' point, so results such as 2.5 can appear.
                        StrNull13sum(1) += (IzoKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        ' Each of grades 0 to 4 is also added to the first stage sum at index 6.
                        StrNull13sum(6) += StrNull13sum(1)
                        ' Zero becomes the empty string so the cell shows blank; otherwise
                        ' Double.ToString formats with the current culture, so a fractional count
                        ' may show a comma as separator.
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = IzoKabnt(1, 1) - IzoKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (IzoKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(2)
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = IzoKabnt(2, 1) - IzoKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (IzoKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(3)
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = IzoKabnt(3, 1) - IzoKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (IzoKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(4)
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = IzoKabnt(4, 1) - IzoKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (IzoKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(5)
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        ' The first stage sum is turned into text only after all five grades have
                        ' been added to it.
                        If StrNull13sum(6) = 0 Then StrNullsum(6) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        ' Row 5 of IzoKabnt is skipped: rows 6 to 10 feed columns 7 to 11 and sum
                        ' into index 12, mirroring the grid, which keeps column 6 for the
                        ' subtotal.
                        StrNull13sum(7) = IzoKabnt(6, 1) - IzoKabnt(6, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (IzoKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(7)
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = IzoKabnt(7, 1) - IzoKabnt(7, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (IzoKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(8)
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = IzoKabnt(8, 1) - IzoKabnt(8, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (IzoKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(9)
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = IzoKabnt(9, 1) - IzoKabnt(9, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (IzoKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(10)
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = IzoKabnt(10, 1) - IzoKabnt(10, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (IzoKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(11)
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        ' Second stage sum as text, blank when zero.
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        ' Rows 12 to 14 feed columns 13 to 15 and sum into index 16; row 11 is
                        ' skipped for the same layout reason as row 5.
                        StrNull13sum(13) = IzoKabnt(12, 1) - IzoKabnt(12, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (IzoKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(13)
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        StrNull13sum(14) = IzoKabnt(13, 1) - IzoKabnt(13, 0)
                        If StrNull13sum(14) < 0 Then StrNull13sum(14) = 0
                        StrNull13sum(14) += (IzoKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(14)
                        If StrNull13sum(14) = 0 Then StrNullsum(14) = "" Else StrNullsum(14) = StrNull13sum(14).ToString
                        StrNull13sum(15) = IzoKabnt(14, 1) - IzoKabnt(14, 0)
                        If StrNull13sum(15) < 0 Then StrNull13sum(15) = 0
                        StrNull13sum(15) += (IzoKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(15)
                        If StrNull13sum(15) = 0 Then StrNullsum(15) = "" Else StrNullsum(15) = StrNull13sum(15).ToString
                        If StrNull13sum(16) = 0 Then StrNullsum(16) = "" Else StrNullsum(16) = StrNull13sum(16).ToString
                        ' Total of the three stage sums, e.g. 7 + 10 + 0 = 17.
                        StrNull13sum(17) = StrNull13sum(6) + StrNull13sum(12) + StrNull13sum(16)
                        If StrNull13sum(17) = 0 Then StrNullsum(17) = "" Else StrNullsum(17) = StrNull13sum(17).ToString
                        ' Written as text in the same 18-column order as the subject rows; because
                        ' it is added after the subtotal pass, its sums come from this calculation
                        ' and not from that loop.
                        DgvPrdmtAll17.Rows.Add("Изобразительное искусство", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13), StrNullsum(14), StrNullsum(15), StrNullsum(16), StrNullsum(17))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(17)
                        ReDim StrNullsum(17)
                    End If
                    ' The heading goes in here only when art was not chosen, because the art block
                    ' already added it.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = True Then
                        DgvPrdmtAll17.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' Music repeats the art calculation with MusKabnt, including the floor at zero
                    ' and the percentage reserve.
                    If RbttKlvMus.Checked = True Then
                        ' A fresh pair of arrays is declared in this block's scope, so no sums
                        ' carry over from the art row.
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = MusKabnt(0, 1) - MusKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (MusKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(1)
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = MusKabnt(1, 1) - MusKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (MusKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(2)
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = MusKabnt(2, 1) - MusKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (MusKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(3)
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = MusKabnt(3, 1) - MusKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (MusKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(4)
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = MusKabnt(4, 1) - MusKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (MusKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(5)
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        If StrNull13sum(6) = 0 Then StrNullsum(6) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = MusKabnt(6, 1) - MusKabnt(6, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (MusKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(7)
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = MusKabnt(7, 1) - MusKabnt(7, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (MusKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(8)
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = MusKabnt(8, 1) - MusKabnt(8, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (MusKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(9)
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = MusKabnt(9, 1) - MusKabnt(9, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (MusKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(10)
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = MusKabnt(10, 1) - MusKabnt(10, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (MusKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(11)
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = MusKabnt(12, 1) - MusKabnt(12, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (MusKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(13)
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        StrNull13sum(14) = MusKabnt(13, 1) - MusKabnt(13, 0)
                        If StrNull13sum(14) < 0 Then StrNull13sum(14) = 0
                        StrNull13sum(14) += (MusKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(14)
                        If StrNull13sum(14) = 0 Then StrNullsum(14) = "" Else StrNullsum(14) = StrNull13sum(14).ToString
                        StrNull13sum(15) = MusKabnt(14, 1) - MusKabnt(14, 0)
                        If StrNull13sum(15) < 0 Then StrNull13sum(15) = 0
                        StrNull13sum(15) += (MusKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(15)
                        If StrNull13sum(15) = 0 Then StrNullsum(15) = "" Else StrNullsum(15) = StrNull13sum(15).ToString
                        If StrNull13sum(16) = 0 Then StrNullsum(16) = "" Else StrNullsum(16) = StrNull13sum(16).ToString
                        StrNull13sum(17) = StrNull13sum(6) + StrNull13sum(12) + StrNull13sum(16)
                        If StrNull13sum(17) = 0 Then StrNullsum(17) = "" Else StrNullsum(17) = StrNull13sum(17).ToString
                        ' Added after the art row when both are chosen, so the optional rows
                        ' always appear in the order art, music, technology, physical education.
                        DgvPrdmtAll17.Rows.Add("Музыка", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13), StrNullsum(14), StrNullsum(15), StrNullsum(16), StrNullsum(17))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(17)
                        ReDim StrNullsum(17)
                    End If

                    ' Heading for technology only when neither art nor music put it in; e.g. with
                    ' only technology and physical education chosen, it is added here and not
                    ' again before physical education.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = False And RbttKlvTech.Checked = True Then
                        DgvPrdmtAll17.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' Technology uses TehKabnt with the same per-grade formula, stage sums and
                    ' column layout.
                    If RbttKlvTech.Checked = True Then
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = TehKabnt(0, 1) - TehKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (TehKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(1)
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = TehKabnt(1, 1) - TehKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (TehKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(2)
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = TehKabnt(2, 1) - TehKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (TehKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(3)
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = TehKabnt(3, 1) - TehKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (TehKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(4)
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = TehKabnt(4, 1) - TehKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (TehKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(5)
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        If StrNull13sum(6) = 0 Then StrNullsum(6) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = TehKabnt(6, 1) - TehKabnt(6, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (TehKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(7)
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = TehKabnt(7, 1) - TehKabnt(7, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (TehKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(8)
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = TehKabnt(8, 1) - TehKabnt(8, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (TehKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(9)
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = TehKabnt(9, 1) - TehKabnt(9, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (TehKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(10)
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = TehKabnt(10, 1) - TehKabnt(10, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (TehKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(11)
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = TehKabnt(12, 1) - TehKabnt(12, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (TehKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(13)
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        StrNull13sum(14) = TehKabnt(13, 1) - TehKabnt(13, 0)
                        If StrNull13sum(14) < 0 Then StrNull13sum(14) = 0
                        StrNull13sum(14) += (TehKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(14)
                        If StrNull13sum(14) = 0 Then StrNullsum(14) = "" Else StrNullsum(14) = StrNull13sum(14).ToString
                        StrNull13sum(15) = TehKabnt(14, 1) - TehKabnt(14, 0)
                        If StrNull13sum(15) < 0 Then StrNull13sum(15) = 0
                        StrNull13sum(15) += (TehKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(15)
                        If StrNull13sum(15) = 0 Then StrNullsum(15) = "" Else StrNullsum(15) = StrNull13sum(15).ToString
                        If StrNull13sum(16) = 0 Then StrNullsum(16) = "" Else StrNullsum(16) = StrNull13sum(16).ToString
                        StrNull13sum(17) = StrNull13sum(6) + StrNull13sum(12) + StrNull13sum(16)
                        If StrNull13sum(17) = 0 Then StrNullsum(17) = "" Else StrNullsum(17) = StrNull13sum(17).ToString
                        ' Technology row, placed after any art or music rows.
                        DgvPrdmtAll17.Rows.Add("Технология", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13), StrNullsum(14), StrNullsum(15), StrNullsum(16), StrNullsum(17))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(17)
                        ReDim StrNullsum(17)
                    End If

                    ' Physical education adds the heading only if it is the sole one of the four
                    ' subjects chosen.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = False And RbttKlvTech.Checked = False And RbttKlvFiz.Checked = True Then
                        DgvPrdmtAll17.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' FizKabnt feeds the last optional row, computed the same way as the others.
                    If RbttKlvFiz.Checked = True Then
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = FizKabnt(0, 1) - FizKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (FizKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(1)
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = FizKabnt(1, 1) - FizKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (FizKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(2)
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = FizKabnt(2, 1) - FizKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (FizKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(3)
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = FizKabnt(3, 1) - FizKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (FizKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(4)
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = FizKabnt(4, 1) - FizKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (FizKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(6) += StrNull13sum(5)
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        If StrNull13sum(6) = 0 Then StrNullsum(6) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = FizKabnt(6, 1) - FizKabnt(6, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (FizKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(7)
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = FizKabnt(7, 1) - FizKabnt(7, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (FizKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(8)
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = FizKabnt(8, 1) - FizKabnt(8, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (FizKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(9)
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = FizKabnt(9, 1) - FizKabnt(9, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (FizKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(10)
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = FizKabnt(10, 1) - FizKabnt(10, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (FizKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(12) += StrNull13sum(11)
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = FizKabnt(12, 1) - FizKabnt(12, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (FizKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(13)
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        StrNull13sum(14) = FizKabnt(13, 1) - FizKabnt(13, 0)
                        If StrNull13sum(14) < 0 Then StrNull13sum(14) = 0
                        StrNull13sum(14) += (FizKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(14)
                        If StrNull13sum(14) = 0 Then StrNullsum(14) = "" Else StrNullsum(14) = StrNull13sum(14).ToString
                        StrNull13sum(15) = FizKabnt(14, 1) - FizKabnt(14, 0)
                        If StrNull13sum(15) < 0 Then StrNull13sum(15) = 0
                        StrNull13sum(15) += (FizKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        StrNull13sum(16) += StrNull13sum(15)
                        If StrNull13sum(15) = 0 Then StrNullsum(15) = "" Else StrNullsum(15) = StrNull13sum(15).ToString
                        If StrNull13sum(16) = 0 Then StrNullsum(16) = "" Else StrNullsum(16) = StrNull13sum(16).ToString
                        StrNull13sum(17) = StrNull13sum(6) + StrNull13sum(12) + StrNull13sum(16)
                        If StrNull13sum(17) = 0 Then StrNullsum(17) = "" Else StrNullsum(17) = StrNull13sum(17).ToString
                        ' Last row of the 17-column summary; no subtotal pass runs after it.
                        DgvPrdmtAll17.Rows.Add("Физкультура", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13), StrNullsum(14), StrNullsum(15), StrNullsum(16), StrNullsum(17))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(17)
                        ReDim StrNullsum(17)
                    End If
                End If
            Else

                'переп в 13
                DgvPrdmtAll17.Visible = False
                ' Only the 13-column grid is shown in this layout; the 17-column grid is hidden
                ' here, not cleared.
                DgvPrdmtAll13.Visible = True
                ' Same blank-row preparation as the 17-column branch, with fourteen cells per row:
                ' the name plus thirteen grades.
                For j = 0 To PrdmData.Length / 3 - 1
                    DgvPrdmtAll13.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "")
                Next
                ' NowRow13 plays the same role as NowRow17: the next row to fill, advanced once
                ' per subject.
                Dim NowRow13, k As Integer
                NowRow13 = 0
                For i As Integer = 0 To PrdmData.Length / 3 - 1
                    If PrdmData(i, 0) Is Nothing Then Continue For
                    DgvPrdmtAll13.Rows(NowRow13).Cells(0).Value = DT_UchPrdmt(PrdmData(i, 2) - 1)(1)
                    ' In this layout the column is simply the grade index plus one, with no
                    ' subtotal columns: grade 0 goes to column 1, grade 12 to column 13.
                    Select Case PrdmData(i, 0)
                        Case 0
                            c8 = 1
                        Case 1
                            c8 = 2
                        Case 2
                            c8 = 3
                        Case 3
                            c8 = 4
                        Case 4
                            c8 = 5
                        Case 5
                            c8 = 6
                        Case 6
                            c8 = 7
                        Case 7
                            c8 = 8
                        Case 8
                            c8 = 9
                        Case 9
                            c8 = 10
                        Case 10
                            c8 = 11
                        Case 11
                            c8 = 12
                        Case 12
                            c8 = 13
                    End Select
                    ' Value for that grade's cell of the subject row.
                    DgvPrdmtAll13.Rows(NowRow13).Cells(c8).Value = PrdmData(i, 1)
                    'поиск дубликата с таким же Iduchpr
                    For k = i + 1 To PrdmData.Length / 3 - 1
                        If PrdmData(k, 0) Is Nothing Then Continue For
                        Select Case PrdmData(k, 0)
                            Case 0
                                c8Dup = 1
                            Case 1
                                c8Dup = 2
                            Case 2
                                c8Dup = 3
                            Case 3
                                c8Dup = 4
                            Case 4
                                c8Dup = 5
                            Case 5
                                c8Dup = 6
                            Case 6
                                c8Dup = 7
                            Case 7
                                c8Dup = 8
                            Case 8
                                c8Dup = 9
                            Case 9
                                c8Dup = 10
                            Case 10
                                c8Dup = 11
                            Case 11
                                c8Dup = 12
                            Case 12
                                c8Dup = 13
                        End Select
                        ' Same merge rule by subject id as in the 17-column branch, writing into
                        ' this grid's columns.
                        If PrdmData(k, 2) = PrdmData(i, 2) Then 'если дубликат нашёлся
                            DgvPrdmtAll13.Rows(NowRow13).Cells(c8Dup).Value = PrdmData(k, 1)
                            ' Marks the entry consumed so the outer loop skips it.
                            PrdmData(k, 0) = Nothing
                        End If
                    Next
                    ' Advances once per subject row, as in the other layout.
                    NowRow13 = NowRow13 + 1
                Next
                'очищаем пустые строки
                Dim wid As Integer
                ' Blank rows are removed from the bottom up, as above; no subtotal pass follows in
                ' this layout.
                For wid = DgvPrdmtAll13.Rows.Count - 1 To 0 Step -1
                    If DgvPrdmtAll13.Rows(wid).Cells(0).Value = "" Then DgvPrdmtAll13.Rows.RemoveAt(wid)
                Next

                ' Counts the 13-column rows plus seven, taken before the optional rows are
                ' appended.
                StrExlIdPrdmt = DgvPrdmtAll13.Rows.Count + 7 'просчитываем строки в EXEL
                IdRowPool17Prdmt(StrExlIdPrdmt) = 1 '1-рпзделитель выбора предметов 2-номер колонки... id же названия строки в Excel подсчитываеться ниже и Ничего не значит в Екселе останетьться пустой

                'доп список по выбранным классам !!!
                If RbttNoIzo.Checked = False Or RbttNoMus.Checked = False Or RbttNoTech.Checked = False Or RbttNoFiz.Checked = False Then

                    ' Optional rows follow the same selection rules as in the 17-column branch,
                    ' but each row holds only per-grade values, without stage sums or a total.
                    If RbttKlvIzo.Checked = True Then
                        DgvPrdmtAll13.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                        ' Dimensioned to 17, though only indices 1 to 13 are written in this
                        ' layout.
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        ' Same formula as before: shortfall floored at zero plus the percentage
                        ' reserve; e.g. IzoKabnt(0, 1) = 25, IzoKabnt(0, 0) = 20 and 10 percent
                        ' give 7.
                        StrNull13sum(1) = IzoKabnt(0, 1) - IzoKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (IzoKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = IzoKabnt(1, 1) - IzoKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (IzoKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = IzoKabnt(2, 1) - IzoKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (IzoKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = IzoKabnt(3, 1) - IzoKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (IzoKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = IzoKabnt(4, 1) - IzoKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (IzoKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        ' Grid column 6 holds grade 5 here and is fed from IzoKabnt row 6, the
                        ' same row that fed column 7 in the 17-column layout.
                        StrNull13sum(6) = IzoKabnt(6, 1) - IzoKabnt(6, 0)
                        If StrNull13sum(6) < 0 Then StrNull13sum(6) = 0
                        StrNull13sum(6) += (IzoKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(6) = 0 Then StrNullsum(7) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = IzoKabnt(7, 1) - IzoKabnt(7, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (IzoKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = IzoKabnt(8, 1) - IzoKabnt(8, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (IzoKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = IzoKabnt(9, 1) - IzoKabnt(9, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (IzoKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = IzoKabnt(10, 1) - IzoKabnt(10, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (IzoKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        ' Grid column 11 is grade 10, taken from IzoKabnt row 12; row 11 is
                        ' skipped as before.
                        StrNull13sum(11) = IzoKabnt(12, 1) - IzoKabnt(12, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (IzoKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        StrNull13sum(12) = IzoKabnt(13, 1) - IzoKabnt(13, 0)
                        If StrNull13sum(12) < 0 Then StrNull13sum(12) = 0
                        StrNull13sum(12) += (IzoKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = IzoKabnt(14, 1) - IzoKabnt(14, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (IzoKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        ' Fourteen values: the name plus the thirteen grade cells.
                        DgvPrdmtAll13.Rows.Add("Изобразительное искусство", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(13)
                        ReDim StrNullsum(13)
                    End If
                    ' Heading for music only when art was not chosen, as in the other layout.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = True Then
                        DgvPrdmtAll13.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' MusKabnt mapped onto the 13 grade columns.
                    If RbttKlvMus.Checked = True Then
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = MusKabnt(0, 1) - MusKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (MusKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = MusKabnt(1, 1) - MusKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (MusKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = MusKabnt(2, 1) - MusKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (MusKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = MusKabnt(3, 1) - MusKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (MusKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = MusKabnt(4, 1) - MusKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (MusKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        ' Music's grade-5 cell, from row 6 of MusKabnt.
                        StrNull13sum(6) = MusKabnt(6, 1) - MusKabnt(6, 0)
                        If StrNull13sum(6) < 0 Then StrNull13sum(6) = 0
                        StrNull13sum(6) += (MusKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(6) = 0 Then StrNullsum(7) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = MusKabnt(7, 1) - MusKabnt(7, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (MusKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = MusKabnt(8, 1) - MusKabnt(8, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (MusKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = MusKabnt(9, 1) - MusKabnt(9, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (MusKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = MusKabnt(10, 1) - MusKabnt(10, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (MusKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = MusKabnt(12, 1) - MusKabnt(12, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (MusKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        StrNull13sum(12) = MusKabnt(13, 1) - MusKabnt(13, 0)
                        If StrNull13sum(12) < 0 Then StrNull13sum(12) = 0
                        StrNull13sum(12) += (MusKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = MusKabnt(14, 1) - MusKabnt(14, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (MusKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        ' Music row of the 13-column summary.
                        DgvPrdmtAll13.Rows.Add("Музыка", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(13)
                        ReDim StrNullsum(13)
                    End If

                    ' Heading for technology only when neither art nor music was chosen.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = False And RbttKlvTech.Checked = True Then
                        DgvPrdmtAll13.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' TehKabnt mapped onto the 13 grade columns.
                    If RbttKlvTech.Checked = True Then
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = TehKabnt(0, 1) - TehKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (TehKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = TehKabnt(1, 1) - TehKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (TehKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = TehKabnt(2, 1) - TehKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (TehKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = TehKabnt(3, 1) - TehKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (TehKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = TehKabnt(4, 1) - TehKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (TehKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        StrNull13sum(6) = TehKabnt(6, 1) - TehKabnt(6, 0)
                        If StrNull13sum(6) < 0 Then StrNull13sum(6) = 0
                        StrNull13sum(6) += (TehKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(6) = 0 Then StrNullsum(7) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = TehKabnt(7, 1) - TehKabnt(7, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (TehKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = TehKabnt(8, 1) - TehKabnt(8, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (TehKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = TehKabnt(9, 1) - TehKabnt(9, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (TehKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = TehKabnt(10, 1) - TehKabnt(10, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (TehKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = TehKabnt(12, 1) - TehKabnt(12, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (TehKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        StrNull13sum(12) = TehKabnt(13, 1) - TehKabnt(13, 0)
                        If StrNull13sum(12) < 0 Then StrNull13sum(12) = 0
                        StrNull13sum(12) += (TehKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = TehKabnt(14, 1) - TehKabnt(14, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (TehKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        DgvPrdmtAll13.Rows.Add("Технология", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(13)
                        ReDim StrNullsum(13)
                    End If

                    ' Heading for physical education only when it is the only one of the four
                    ' chosen.
                    If RbttKlvIzo.Checked = False And RbttKlvMus.Checked = False And RbttKlvTech.Checked = False And RbttKlvFiz.Checked = True Then
                        DgvPrdmtAll13.Rows.Add("УЧЕБНИКИ, ПРИОБРЕТАЕМЫЕ ДЛЯ КОМПЛЕКТАЦИИ КАБИНЕТА:") 'заголовок доп Prdm
                    End If
                    ' FizKabnt mapped onto the 13 grade columns.
                    If RbttKlvFiz.Checked = True Then
                        Dim StrNull13sum(17) As Double, StrNullsum(17) As String
                        StrNull13sum(1) = FizKabnt(0, 1) - FizKabnt(0, 0)
                        If StrNull13sum(1) < 0 Then StrNull13sum(1) = 0
                        StrNull13sum(1) += (FizKabnt(0, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(1) = 0 Then StrNullsum(1) = "" Else StrNullsum(1) = StrNull13sum(1).ToString
                        StrNull13sum(2) = FizKabnt(1, 1) - FizKabnt(1, 0)
                        If StrNull13sum(2) < 0 Then StrNull13sum(2) = 0
                        StrNull13sum(2) += (FizKabnt(1, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(2) = 0 Then StrNullsum(2) = "" Else StrNullsum(2) = StrNull13sum(2).ToString
                        StrNull13sum(3) = FizKabnt(2, 1) - FizKabnt(2, 0)
                        If StrNull13sum(3) < 0 Then StrNull13sum(3) = 0
                        StrNull13sum(3) += (FizKabnt(2, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(3) = 0 Then StrNullsum(3) = "" Else StrNullsum(3) = StrNull13sum(3).ToString
                        StrNull13sum(4) = FizKabnt(3, 1) - FizKabnt(3, 0)
                        If StrNull13sum(4) < 0 Then StrNull13sum(4) = 0
                        StrNull13sum(4) += (FizKabnt(3, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(4) = 0 Then StrNullsum(4) = "" Else StrNullsum(4) = StrNull13sum(4).ToString
                        StrNull13sum(5) = FizKabnt(4, 1) - FizKabnt(4, 0)
                        If StrNull13sum(5) < 0 Then StrNull13sum(5) = 0
                        StrNull13sum(5) += (FizKabnt(4, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(5) = 0 Then StrNullsum(5) = "" Else StrNullsum(5) = StrNull13sum(5).ToString
                        StrNull13sum(6) = FizKabnt(6, 1) - FizKabnt(6, 0)
                        If StrNull13sum(6) < 0 Then StrNull13sum(6) = 0
                        StrNull13sum(6) += (FizKabnt(6, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(6) = 0 Then StrNullsum(7) = "" Else StrNullsum(6) = StrNull13sum(6).ToString
                        StrNull13sum(7) = FizKabnt(7, 1) - FizKabnt(7, 0)
                        If StrNull13sum(7) < 0 Then StrNull13sum(7) = 0
                        StrNull13sum(7) += (FizKabnt(7, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(7) = 0 Then StrNullsum(7) = "" Else StrNullsum(7) = StrNull13sum(7).ToString
                        StrNull13sum(8) = FizKabnt(8, 1) - FizKabnt(8, 0)
                        If StrNull13sum(8) < 0 Then StrNull13sum(8) = 0
                        StrNull13sum(8) += (FizKabnt(8, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(8) = 0 Then StrNullsum(8) = "" Else StrNullsum(8) = StrNull13sum(8).ToString
                        StrNull13sum(9) = FizKabnt(9, 1) - FizKabnt(9, 0)
                        If StrNull13sum(9) < 0 Then StrNull13sum(9) = 0
                        StrNull13sum(9) += (FizKabnt(9, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(9) = 0 Then StrNullsum(9) = "" Else StrNullsum(9) = StrNull13sum(9).ToString
                        StrNull13sum(10) = FizKabnt(10, 1) - FizKabnt(10, 0)
                        If StrNull13sum(10) < 0 Then StrNull13sum(10) = 0
                        StrNull13sum(10) += (FizKabnt(10, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(10) = 0 Then StrNullsum(10) = "" Else StrNullsum(10) = StrNull13sum(10).ToString
                        StrNull13sum(11) = FizKabnt(12, 1) - FizKabnt(12, 0)
                        If StrNull13sum(11) < 0 Then StrNull13sum(11) = 0
                        StrNull13sum(11) += (FizKabnt(12, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(11) = 0 Then StrNullsum(11) = "" Else StrNullsum(11) = StrNull13sum(11).ToString
                        StrNull13sum(12) = FizKabnt(13, 1) - FizKabnt(13, 0)
                        If StrNull13sum(12) < 0 Then StrNull13sum(12) = 0
                        StrNull13sum(12) += (FizKabnt(13, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(12) = 0 Then StrNullsum(12) = "" Else StrNullsum(12) = StrNull13sum(12).ToString
                        StrNull13sum(13) = FizKabnt(14, 1) - FizKabnt(14, 0)
                        If StrNull13sum(13) < 0 Then StrNull13sum(13) = 0
                        StrNull13sum(13) += (FizKabnt(14, 0) / 100) * UpDwnNewPercent.Value
                        If StrNull13sum(13) = 0 Then StrNullsum(13) = "" Else StrNullsum(13) = StrNull13sum(13).ToString
                        ' Last optional row of the 13-column summary.
                        DgvPrdmtAll13.Rows.Add("Физкультура", StrNullsum(1), StrNullsum(2), StrNullsum(3), StrNullsum(4), StrNullsum(5), StrNullsum(6), StrNullsum(7), StrNullsum(8), StrNullsum(9), StrNullsum(10), StrNullsum(11), StrNullsum(12), StrNullsum(13))
                        StrNull13sum = Nothing
                        StrNullsum = Nothing
                        ReDim StrNull13sum(13)
                        ReDim StrNullsum(13)
                    End If

                End If
            End If

        End If
        ' The subject export button depends on either grid having rows, whichever branch filled
        ' them.
        If DgvPrdmtAll17.Rows.Count > 0 Or DgvPrdmtAll13.Rows.Count > 0 Then BttMoveToExlPrdmt.Enabled = True Else BttMoveToExlPrdmt.Enabled = False
        ' Normal completion clears AutoCreateFill, as the early stops do.
        AutoCreateFill = False
        ' The panel is hidden and disabled, and the controls locked at the start are enabled
        ' again; BttAutoCreate and the hint label are not restored here.
        PanHideRaschet.Visible = False
        PanHideRaschet.Enabled = False
        PanBttWinState.Enabled = True
        PanBttClose.Enabled = True
        GrBoxKlssSelect.Enabled = True
        GrBoxSet.Enabled = True
        GrBoxBtt.Enabled = True
    End Sub
End Class
