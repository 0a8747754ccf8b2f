' Copies the textbook rows a user has highlighted in one grade's grid into the shared summary list
' LVwParallelAll, grouping them under a header for that grade. One click handler branches on
' vParallelObespechSelect, the current grade from 0 to 12. Each branch reads the matching
' DGV_KlassNN grid and appends a header item, one list item per selected row and a blank spacer
' item. The per-grade flags in ParallelSelectedBlock let each grade be transferred only once;
' after that, the branch just shows a message. Each completed transfer also bumps the form-level
' counter vStrIndxObespProm and switches the radio group to RBttKlassSelectAll.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "ОКНО 'Сформировать отчет по обеспеченности учебного фонда учебниками'"

    ''' <summary>
    ''' Handles the transfer button. Exactly one Case runs per click, and a value of
    ''' vParallelObespechSelect outside 0 to 12 matches no Case, so nothing changes. All thirteen
    ''' branches repeat the same steps with different grids, radio buttons and local names. A change
    ''' to one branch normally has to be copied into the other twelve to keep the summary list in a
    ''' uniform layout.
    ''' </summary>
    Private Sub BttAddBookSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttAddBookSelected.Click
        Select Case vParallelObespechSelect
            Case 0
                ' A grade already flagged as transferred is refused before anything is touched, so
                ' a second click cannot append a duplicate block for the same grade. Nothing in
                ' this handler clears the flag; the message tells the user which reset button to
                ' use.
                If ParallelSelectedBlock(0) = True Then
                    ' Chr(13) + Chr(10) is a carriage return plus line feed, so the message box
                    ' shows three separate lines.
                    MsgBox("Сведения об учебниках для подготовительных классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "ШкольнаяБИБЛИОТЕКА")
                    ' Exit Select leaves the whole Select Case, so the handler ends with the list,
                    ' the colours, the counter and the flag all unchanged.
                    Exit Select
                End If
                ' An empty grid is skipped only when AutoCreateFill is False. With AutoCreateFill
                ' True and zero rows, the branch still runs: the header and spacer are added, the
                ' loop body never executes, the counter rises and the grade is flagged as
                ' transferred.
                If ((DGV_Klass00.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                ' The grade's radio button is recoloured once both guards have passed, so the
                ' colour marks every grade that has been handed over, including one that
                ' contributed no rows.
                RBttKlassSelect0.BackColor = Color.YellowGreen
                Dim i1 As Integer, n1 As Integer = 0
                ' Inserting at Items.Count appends at the end. The header therefore follows
                ' whatever earlier grades have added, so blocks appear in the order of the clicks,
                ' not in grade order.
                Dim A As Integer = LVwParallelAll.Items.Count
                Dim M As Integer
                LVwParallelAll.Items.Insert(A, "ПАРАЛЛЕЛЬ ПОДГОТОВИТЕЛЬНЫХ КЛАССОВ")
                ' The shared counter rises by one for every transfer that passes the guards. For
                ' example, after grades 0, 3 and 7 are transferred, it has grown by 3.
                vStrIndxObespProm += 1
                ' The loop bounds are offset by the counter, but every row index subtracts the
                ' counter again, so the grid is always read from row 0 to RowCount - 1. With the
                ' counter at 5 after the increment and 3 rows, M runs 5, 6, 7 and the rows read
                ' are 0, 1, 2.
                For M = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass00.RowCount - 1
                    ' Only highlighted rows are copied. They are taken in grid order, not in the
                    ' order the user clicked them.
                    If DGV_Klass00.Rows(M - vStrIndxObespProm).Selected = True Then
                        ' A is reset to the index of the item about to be appended. The SubItems
                        ' calls below therefore address this new item, and after the loop A points
                        ' at the last copied row.
                        A = LVwParallelAll.Items.Count
                        ' The item's main text is the grade number itself, here "0", which tags
                        ' every copied row with its grade even though the header sits above it.
                        LVwParallelAll.Items.Insert(A, CStr(vParallelObespechSelect))
                        ' The five sub-items take grid cells 1, 2, 4, 3 and 7 in that order, so
                        ' cells 3 and 4 are swapped relative to the grid. The list's columns
                        ' follow this order, not the grid's.
                        LVwParallelAll.Items(A).SubItems.Add(DGV_Klass00.Rows(M - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(A).SubItems.Add(DGV_Klass00.Rows(M - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(A).SubItems.Add(DGV_Klass00.Rows(M - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(A).SubItems.Add(DGV_Klass00.Rows(M - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(A).SubItems.Add(DGV_Klass00.Rows(M - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                ' A + 1 always equals Items.Count here. After copying, A is the last copied row;
                ' if no row was selected, A still holds the header's index. In both cases the
                ' blank spacer is appended at the end of the list.
                LVwParallelAll.Items.Insert(A + 1, "")
                ' Setting Checked raises the radio button's CheckedChanged event only if it was
                ' not already checked, so whatever handler is attached to that event runs at this
                ' point.
                RBttKlassSelectAll.Checked = True
                ' The flag is set last, after the rows are in the list, and it is what makes the
                ' first guard refuse any later click for this grade.
                ParallelSelectedBlock(0) = True

            ' Grade 1 repeats the grade 0 steps against DGV_Klass01 and RBttKlassSelect1. B is the
            ' list index and N is the loop variable.
            Case 1
                If ParallelSelectedBlock(1) = True Then
                    MsgBox("Сведения об учебниках для 1-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                ' As for grade 0, an empty DGV_Klass01 stops the branch only when AutoCreateFill
                ' is False.
                If ((DGV_Klass01.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect1.BackColor = Color.YellowGreen
                Dim i2 As Integer, n2 As Integer = 0
                Dim B As Integer = LVwParallelAll.Items.Count
                Dim N As Integer
                ' If grade 0 was transferred first with 4 selected rows, the list already holds 6
                ' items (header, 4 rows, spacer), so this header goes in at index 6.
                LVwParallelAll.Items.Insert(B, "ПАРАЛЛЕЛЬ 1-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' With the counter at 2 after the increment and DGV_Klass01 holding 4 rows, N runs
                ' 2 to 5, and the rows read are 0 to 3.
                For N = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass01.RowCount - 1
                    If DGV_Klass01.Rows(N - vStrIndxObespProm).Selected = True Then
                        B = LVwParallelAll.Items.Count
                        ' Every copied row of this block carries the text "1" in its first column.
                        LVwParallelAll.Items.Insert(B, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(B).SubItems.Add(DGV_Klass01.Rows(N - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(B).SubItems.Add(DGV_Klass01.Rows(N - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(B).SubItems.Add(DGV_Klass01.Rows(N - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(B).SubItems.Add(DGV_Klass01.Rows(N - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(B).SubItems.Add(DGV_Klass01.Rows(N - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                ' The spacer again lands at the end of the list, directly after the last grade 1
                ' row, or after the header when nothing was selected.
                LVwParallelAll.Items.Insert(B + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(1) = True

            ' Grade 2 uses DGV_Klass02 and RBttKlassSelect2, with C as the list index and O as the
            ' loop variable. The steps match grade 0.
            Case 2
                If ParallelSelectedBlock(2) = True Then
                    MsgBox("Сведения об учебниках для 2-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass02.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect2.BackColor = Color.YellowGreen
                Dim i3 As Integer, n3 As Integer = 0
                Dim C As Integer = LVwParallelAll.Items.Count
                Dim O As Integer
                LVwParallelAll.Items.Insert(C, "ПАРАЛЛЕЛЬ 2-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' O - vStrIndxObespProm maps the offset loop back onto grid rows 0 to RowCount - 1
                ' of DGV_Klass02, whatever the counter's value.
                For O = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass02.RowCount - 1
                    If DGV_Klass02.Rows(O - vStrIndxObespProm).Selected = True Then
                        C = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(C, CStr(vParallelObespechSelect))
                        ' The same cell order 1, 2, 4, 3, 7 is kept, so rows from every grade line
                        ' up under the same list columns.
                        LVwParallelAll.Items(C).SubItems.Add(DGV_Klass02.Rows(O - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(C).SubItems.Add(DGV_Klass02.Rows(O - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(C).SubItems.Add(DGV_Klass02.Rows(O - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(C).SubItems.Add(DGV_Klass02.Rows(O - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(C).SubItems.Add(DGV_Klass02.Rows(O - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(C + 1, "")
                RBttKlassSelectAll.Checked = True
                ' Once set, this flag makes any later click for grade 2 show only the message.
                ParallelSelectedBlock(2) = True

            ' Grade 3 uses DGV_Klass03 and RBttKlassSelect3, with D as the list index and P as the
            ' loop variable.
            Case 3
                If ParallelSelectedBlock(3) = True Then
                    MsgBox("Сведения об учебниках для 3-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass03.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect3.BackColor = Color.YellowGreen
                Dim i4 As Integer, n4 As Integer = 0
                Dim D As Integer = LVwParallelAll.Items.Count
                Dim P As Integer
                LVwParallelAll.Items.Insert(D, "ПАРАЛЛЕЛЬ 3-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' A DGV_Klass03 with 2 rows and the counter at 9 after the increment gives P = 9,
                ' 10 and reads rows 0 and 1.
                For P = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass03.RowCount - 1
                    If DGV_Klass03.Rows(P - vStrIndxObespProm).Selected = True Then
                        D = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(D, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(D).SubItems.Add(DGV_Klass03.Rows(P - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(D).SubItems.Add(DGV_Klass03.Rows(P - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(D).SubItems.Add(DGV_Klass03.Rows(P - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(D).SubItems.Add(DGV_Klass03.Rows(P - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(D).SubItems.Add(DGV_Klass03.Rows(P - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                ' D holds either the last copied row or the header, so D + 1 is the end of the
                ' list.
                LVwParallelAll.Items.Insert(D + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(3) = True

            ' Grade 4 names its list index E1, not E. Visual Basic names are case-insensitive, so
            ' a local E would clash with the parameter e.
            Case 4
                If ParallelSelectedBlock(4) = True Then
                    MsgBox("Сведения об учебниках для 4-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass04.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect4.BackColor = Color.YellowGreen
                Dim i5 As Integer, n5 As Integer = 0
                Dim E1 As Integer = LVwParallelAll.Items.Count
                Dim Q As Integer
                LVwParallelAll.Items.Insert(E1, "ПАРАЛЛЕЛЬ 4-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' The loop reads DGV_Klass04 rows 0 to RowCount - 1; only their Selected state
                ' decides which ones are copied.
                For Q = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass04.RowCount - 1
                    If DGV_Klass04.Rows(Q - vStrIndxObespProm).Selected = True Then
                        E1 = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(E1, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(E1).SubItems.Add(DGV_Klass04.Rows(Q - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(E1).SubItems.Add(DGV_Klass04.Rows(Q - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(E1).SubItems.Add(DGV_Klass04.Rows(Q - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(E1).SubItems.Add(DGV_Klass04.Rows(Q - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(E1).SubItems.Add(DGV_Klass04.Rows(Q - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(E1 + 1, "")
                RBttKlassSelectAll.Checked = True
                ' Flagging grade 4 here leaves the other grades' flags untouched, so they can
                ' still be transferred in any order.
                ParallelSelectedBlock(4) = True

            ' Grade 5 uses DGV_Klass05 and RBttKlassSelect5, with F as the list index and R as the
            ' loop variable.
            Case 5
                If ParallelSelectedBlock(5) = True Then
                    MsgBox("Сведения об учебниках для 5-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass05.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect5.BackColor = Color.YellowGreen
                Dim i6 As Integer, n6 As Integer = 0
                Dim F As Integer = LVwParallelAll.Items.Count
                Dim R As Integer
                LVwParallelAll.Items.Insert(F, "ПАРАЛЛЕЛЬ 5-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' With a DGV_Klass05 of 5 rows of which rows 1 and 3 are selected, two list items
                ' are appended, carrying "5" as their text.
                For R = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass05.RowCount - 1
                    If DGV_Klass05.Rows(R - vStrIndxObespProm).Selected = True Then
                        F = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(F, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(F).SubItems.Add(DGV_Klass05.Rows(R - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(F).SubItems.Add(DGV_Klass05.Rows(R - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(F).SubItems.Add(DGV_Klass05.Rows(R - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(F).SubItems.Add(DGV_Klass05.Rows(R - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(F).SubItems.Add(DGV_Klass05.Rows(R - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(F + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(5) = True

            ' Grade 6 uses DGV_Klass06 and RBttKlassSelect6, with G as the list index and S as the
            ' loop variable.
            Case 6
                If ParallelSelectedBlock(6) = True Then
                    MsgBox("Сведения об учебниках для 6-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass06.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect6.BackColor = Color.YellowGreen
                Dim i7 As Integer, n7 As Integer = 0
                Dim G As Integer = LVwParallelAll.Items.Count
                Dim S As Integer
                LVwParallelAll.Items.Insert(G, "ПАРАЛЛЕЛЬ 6-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' S - vStrIndxObespProm again walks DGV_Klass06 from row 0, so the counter's
                ' earlier value has no effect on which rows are read.
                For S = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass06.RowCount - 1
                    If DGV_Klass06.Rows(S - vStrIndxObespProm).Selected = True Then
                        G = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(G, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(G).SubItems.Add(DGV_Klass06.Rows(S - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(G).SubItems.Add(DGV_Klass06.Rows(S - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(G).SubItems.Add(DGV_Klass06.Rows(S - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(G).SubItems.Add(DGV_Klass06.Rows(S - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(G).SubItems.Add(DGV_Klass06.Rows(S - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(G + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(6) = True

            ' Grade 7 uses DGV_Klass07 and RBttKlassSelect7, with H as the list index and T as the
            ' loop variable.
            Case 7
                If ParallelSelectedBlock(7) = True Then
                    MsgBox("Сведения об учебниках для 7-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass07.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect7.BackColor = Color.YellowGreen
                Dim i8 As Integer, n8 As Integer = 0
                Dim H As Integer = LVwParallelAll.Items.Count
                Dim T As Integer
                LVwParallelAll.Items.Insert(H, "ПАРАЛЛЕЛЬ 7-х КЛАССОВ")
                vStrIndxObespProm += 1
                For T = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass07.RowCount - 1
                    If DGV_Klass07.Rows(T - vStrIndxObespProm).Selected = True Then
                        H = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(H, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(H).SubItems.Add(DGV_Klass07.Rows(T - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(H).SubItems.Add(DGV_Klass07.Rows(T - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(H).SubItems.Add(DGV_Klass07.Rows(T - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(H).SubItems.Add(DGV_Klass07.Rows(T - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(H).SubItems.Add(DGV_Klass07.Rows(T - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                ' The spacer at H + 1 separates the grade 7 block from whatever grade is
                ' transferred next.
                LVwParallelAll.Items.Insert(H + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(7) = True

            Case 8
                If ParallelSelectedBlock(8) = True Then
                    MsgBox("Сведения об учебниках для 8-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass08.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect8.BackColor = Color.YellowGreen
                Dim i9 As Integer, n9 As Integer = 0
                Dim I As Integer = LVwParallelAll.Items.Count
                Dim U As Integer
                LVwParallelAll.Items.Insert(I, "ПАРАЛЛЕЛЬ 8-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' Each pass reads DGV_Klass08 row U - vStrIndxObespProm, from 0 up to RowCount -
                ' 1.
                For U = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass08.RowCount - 1
                    If DGV_Klass08.Rows(U - vStrIndxObespProm).Selected = True Then
                        I = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(I, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(I).SubItems.Add(DGV_Klass08.Rows(U - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(I).SubItems.Add(DGV_Klass08.Rows(U - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(I).SubItems.Add(DGV_Klass08.Rows(U - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(I).SubItems.Add(DGV_Klass08.Rows(U - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(I).SubItems.Add(DGV_Klass08.Rows(U - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(I + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(8) = True

            ' Grade 9 uses DGV_Klass09 and RBttKlassSelect9, with J as the list index and V as the
            ' loop variable.
            Case 9
                If ParallelSelectedBlock(9) = True Then
                    MsgBox("Сведения об учебниках для 9-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass09.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect9.BackColor = Color.YellowGreen
                Dim i10 As Integer, n10 As Integer = 0
                Dim J As Integer = LVwParallelAll.Items.Count
                Dim V As Integer
                LVwParallelAll.Items.Insert(J, "ПАРАЛЛЕЛЬ 9-х КЛАССОВ")
                vStrIndxObespProm += 1
                For V = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass09.RowCount - 1
                    If DGV_Klass09.Rows(V - vStrIndxObespProm).Selected = True Then
                        J = LVwParallelAll.Items.Count
                        ' Copied rows of this block carry "9" as their item text.
                        LVwParallelAll.Items.Insert(J, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(J).SubItems.Add(DGV_Klass09.Rows(V - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(J).SubItems.Add(DGV_Klass09.Rows(V - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(J).SubItems.Add(DGV_Klass09.Rows(V - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(J).SubItems.Add(DGV_Klass09.Rows(V - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(J).SubItems.Add(DGV_Klass09.Rows(V - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(J + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(9) = True

            ' Grade 10 uses DGV_Klass10 and RBttKlassSelect10, with K as the list index and W as
            ' the loop variable.
            Case 10
                If ParallelSelectedBlock(10) = True Then
                    MsgBox("Сведения об учебниках для 10-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass10.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect10.BackColor = Color.YellowGreen
                Dim i11 As Integer, n11 As Integer = 0
                Dim K As Integer = LVwParallelAll.Items.Count
                Dim W As Integer
                LVwParallelAll.Items.Insert(K, "ПАРАЛЛЕЛЬ 10-х КЛАССОВ")
                vStrIndxObespProm += 1
                For W = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass10.RowCount - 1
                    If DGV_Klass10.Rows(W - vStrIndxObespProm).Selected = True Then
                        K = LVwParallelAll.Items.Count
                        ' CStr(10) gives the two-character text "10" in the first column of each
                        ' copied row.
                        LVwParallelAll.Items.Insert(K, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(K).SubItems.Add(DGV_Klass10.Rows(W - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(K).SubItems.Add(DGV_Klass10.Rows(W - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(K).SubItems.Add(DGV_Klass10.Rows(W - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(K).SubItems.Add(DGV_Klass10.Rows(W - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(K).SubItems.Add(DGV_Klass10.Rows(W - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(K + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(10) = True

            ' Grade 11 uses DGV_Klass11 and RBttKlassSelect11, with L as the list index and X as
            ' the loop variable.
            Case 11
                If ParallelSelectedBlock(11) = True Then
                    MsgBox("Сведения об учебниках для 11-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass11.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect11.BackColor = Color.YellowGreen
                Dim i12 As Integer, n12 As Integer = 0
                Dim L As Integer = LVwParallelAll.Items.Count
                Dim X As Integer
                LVwParallelAll.Items.Insert(L, "ПАРАЛЛЕЛЬ 11-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' As in every branch, the offset in the bounds cancels out, and DGV_Klass11 rows
                ' are read from 0.
                For X = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass11.RowCount - 1
                    If DGV_Klass11.Rows(X - vStrIndxObespProm).Selected = True Then
                        L = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(L, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(L).SubItems.Add(DGV_Klass11.Rows(X - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(L).SubItems.Add(DGV_Klass11.Rows(X - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(L).SubItems.Add(DGV_Klass11.Rows(X - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(L).SubItems.Add(DGV_Klass11.Rows(X - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(L).SubItems.Add(DGV_Klass11.Rows(X - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                LVwParallelAll.Items.Insert(L + 1, "")
                RBttKlassSelectAll.Checked = True
                ParallelSelectedBlock(11) = True

            ' Grade 12 is the last handled value; it uses DGV_Klass12 and RBttKlassSelect12, with
            ' M1 as the list index and Y as the loop variable.
            Case 12
                If ParallelSelectedBlock(12) = True Then
                    MsgBox("Сведения об учебниках для 12-х классов уже переданы на вкладку сводной информации." + Chr(13) + Chr(10) + _
                           "Для исправления внесенных изменений необходимо произвести сброс данных по всем классам на вкладке" + Chr(13) + Chr(10) + _
                           "'СВОДНАЯ ИНФОРМАЦИЯ по ВСЕМ КЛАССАМ': кнопка - 'Очистить выбранное'.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Select
                End If
                If ((DGV_Klass12.RowCount = 0) And (AutoCreateFill = False)) Then Exit Select
                RBttKlassSelect12.BackColor = Color.YellowGreen
                Dim i13 As Integer, n13 As Integer = 0
                Dim M1 As Integer = LVwParallelAll.Items.Count
                Dim Y As Integer
                LVwParallelAll.Items.Insert(M1, "ПАРАЛЛЕЛЬ 12-х КЛАССОВ")
                vStrIndxObespProm += 1
                ' With the counter at 13 after the increment and 3 rows in DGV_Klass12, Y runs 13
                ' to 15 and reads rows 0 to 2.
                For Y = vStrIndxObespProm To vStrIndxObespProm + DGV_Klass12.RowCount - 1
                    If DGV_Klass12.Rows(Y - vStrIndxObespProm).Selected = True Then
                        M1 = LVwParallelAll.Items.Count
                        LVwParallelAll.Items.Insert(M1, CStr(vParallelObespechSelect))
                        LVwParallelAll.Items(M1).SubItems.Add(DGV_Klass12.Rows(Y - vStrIndxObespProm).Cells(1).Value)
                        LVwParallelAll.Items(M1).SubItems.Add(DGV_Klass12.Rows(Y - vStrIndxObespProm).Cells(2).Value)
                        LVwParallelAll.Items(M1).SubItems.Add(DGV_Klass12.Rows(Y - vStrIndxObespProm).Cells(4).Value)
                        LVwParallelAll.Items(M1).SubItems.Add(DGV_Klass12.Rows(Y - vStrIndxObespProm).Cells(3).Value)
                        LVwParallelAll.Items(M1).SubItems.Add(DGV_Klass12.Rows(Y - vStrIndxObespProm).Cells(7).Value)
                    End If
                Next
                ' The spacer ends the grade 12 block at the bottom of the list, like in every
                ' other branch.
                LVwParallelAll.Items.Insert(M1 + 1, "")
                RBttKlassSelectAll.Checked = True
                ' With this flag set, all thirteen grades can be locked independently; a grade is
                ' only reopened when something outside this handler clears its entry.
                ParallelSelectedBlock(12) = True

        End Select

    End Sub

#End Region

End Class
