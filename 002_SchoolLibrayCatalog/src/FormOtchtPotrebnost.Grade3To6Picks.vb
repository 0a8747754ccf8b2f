' Four double-click handlers, one for each grade grid from 3 to 6, copy a grid row into that
' grade's report list view. In combined mode they also record an order line in the shared PrdmData
' array. When AutoCreateFill is True, each handler reads the row at index RowGridSelect, so code
' that sets both fields can drive it without a mouse; otherwise it reads CurrentRow. With
' ChkBoxJoinUchbPrdm unchecked, an entry keeps grid cells 1 to 4 and is keyed by the first three;
' when checked, the second column is blanked and the key shrinks to cell 1. Only combined
' automatic calls fill a PrdmData row and advance the shared StrExlIdPrdmt cursor, so rows land
' there in call order.
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

#Region "4 Модуль. Вычисление по кнопкам состав и учет учеников."


    ''' <summary>
    ''' Handles grade 3. The grade-4, 5 and 6 handlers repeat this logic against their own grid,
    ''' list view and PrlUchnkKlv slot.
    ''' </summary>
    Private Sub DGV_Klass03_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass03.MouseDoubleClick
        ' An empty grid has no row to read, so the handler returns before any index into Rows or
        ' CurrentRow.
        If DGV_Klass03.Rows.Count = 0 Then Exit Sub
        ' Unchecked means each textbook is listed separately, keyed by grid cells 1, 2 and 3; the
        ' Else branch merges entries by cell 1 alone.
        If Not ChkBoxJoinUchbPrdm.Checked Then
            ' The four strings become the item text plus three subitems of the ListViewItem,
            ' filling list view columns 0 to 3.
            Dim itms(3) As String
            ' In automatic fill the caller picks the row through RowGridSelect, which must be a
            ' valid index into this grid; the grid's own selection is ignored.
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass03.Rows(RowGridSelect).Cells(1).Value
                itms(1) = DGV_Klass03.Rows(RowGridSelect).Cells(2).Value
                itms(2) = DGV_Klass03.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass03.Rows(RowGridSelect).Cells(4).Value
            ElseIf AutoCreateFill = False Then
                ' A manual double-click uses the row holding the grid's current cell, so it relies
                ' on the click having made a row current.
                itms(0) = DGV_Klass03.CurrentRow.Cells(1).Value
                itms(1) = DGV_Klass03.CurrentRow.Cells(2).Value
                itms(2) = DGV_Klass03.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass03.CurrentRow.Cells(4).Value
            End If
            ' The key is the plain concatenation of cells 1 to 3, compared against the same three
            ' columns of each existing list item.
            Dim StrSrch As String = itms(0) & itms(1) & itms(2)
            For i As Integer = 0 To LVwParallel3.Items.Count - 1
                Dim StrTmp As String = LVwParallel3.Items(i).SubItems(0).Text & LVwParallel3.Items(i).SubItems(1).Text &
                    LVwParallel3.Items(i).SubItems(2).Text
                ' With AutoCreateFill True this condition is never met, so the loop does nothing
                ' and automatic fill always appends, even for a repeated row.
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 3-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Reached only when no existing item matched, or in automatic mode.
            LVwParallel3.Items.Add(New ListViewItem(itms))
        Else
            ' In combined mode the list entry drops cell 2, so rows that share cell 1 collapse
            ' under one key.
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass03.Rows(RowGridSelect).Cells(1).Value
                ' The blank second column makes the entry's key cell 1 alone; cell 2 is not
                ' carried into the list.
                itms(1) = ""
                itms(2) = DGV_Klass03.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass03.Rows(RowGridSelect).Cells(4).Value
                ' Запись в нужный тип предмета прямо отсюда в массив PrdmData
                PrdmData(StrExlIdPrdmt, 0) = 3
                ' The shortfall is the grade's count in PrlUchnkKlv(3) minus the stock in cell 4,
                ' clamped to zero on the next line; for example, 100 pupils and 80 copies give 20.
                Dim NewNeedVal As Integer = PrlUchnkKlv(3) - DGV_Klass03.Rows(RowGridSelect).Cells(4).Value
                If NewNeedVal < 0 Then NewNeedVal = 0
                ' Округляем вычисленное значение процентов в большую сторону
                Dim NewValueInPercent As Integer = Math.Ceiling(CDec(DGV_Klass03.Rows(RowGridSelect).Cells(4).Value) *
                                                                UpDwnNewPercent.Value / 100)
                ' The stored need is the shortfall plus a reserve equal to the UpDwnNewPercent
                ' share of current stock, rounded up. For example, 100 pupils, 85 copies and 10%
                ' give 15 + Ceiling(8.5) = 15 + 9 = 24. With 120 copies the shortfall clamps to 0
                ' and the total is 12.
                PrdmData(StrExlIdPrdmt, 1) = NewNeedVal + NewValueInPercent
                ' Запись суммы списания предмета в массив PrdmData - заглавие, список состоит с одного адреса (заглавие ТМ)
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass03.Rows(RowGridSelect).Cells(7).Value
                ' Advances the shared cursor so the next automatic call writes the following
                ' PrdmData row.
                StrExlIdPrdmt += 1
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass03.CurrentRow.Cells(1).Value
                itms(1) = ""
                itms(2) = DGV_Klass03.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass03.CurrentRow.Cells(4).Value
            End If
            ' Because itms(1) is empty, this key equals cell 1 alone. An existing item added in
            ' this mode also has an empty subitem 1, so the two keys line up.
            Dim StrSrch As String = itms(0) & itms(1)
            For i As Integer = 0 To LVwParallel3.Items.Count - 1
                Dim StrTmp As String = LVwParallel3.Items(i).SubItems(0).Text & LVwParallel3.Items(i).SubItems(1).Text
                ' As in the other branch, only manual double-clicks are checked for duplicates.
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 3-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' In automatic mode this append follows the PrdmData write, so the list row and the
            ' data row are added together.
            LVwParallel3.Items.Add(New ListViewItem(itms))
        End If

    End Sub

    ''' <summary>
    ''' Grade-4 counterpart of the grade-3 handler. It writes to LVwParallel4 and uses
    ''' PrlUchnkKlv(4) and grade code 4 in PrdmData.
    ''' </summary>
    Private Sub DGV_Klass04_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass04.MouseDoubleClick
        If DGV_Klass04.Rows.Count = 0 Then Exit Sub
        If Not ChkBoxJoinUchbPrdm.Checked Then
            Dim itms(3) As String
            ' RowGridSelect indexes this grid here, so the caller must set it for the grade-4 grid
            ' before an automatic call.
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass04.Rows(RowGridSelect).Cells(1).Value
                itms(1) = DGV_Klass04.Rows(RowGridSelect).Cells(2).Value
                itms(2) = DGV_Klass04.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass04.Rows(RowGridSelect).Cells(4).Value
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass04.CurrentRow.Cells(1).Value
                itms(1) = DGV_Klass04.CurrentRow.Cells(2).Value
                itms(2) = DGV_Klass04.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass04.CurrentRow.Cells(4).Value
            End If
            ' Separate textbooks with equal cells 1 to 3 count as the same entry under this key.
            Dim StrSrch As String = itms(0) & itms(1) & itms(2)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel4.Items.Count - 1
                Dim StrTmp As String = LVwParallel4.Items(i).SubItems(0).Text & LVwParallel4.Items(i).SubItems(1).Text &
                    LVwParallel4.Items(i).SubItems(2).Text
                ' The message is shown only for a manual double-click; in automatic mode
                ' duplicates are added.
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 4-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel4.Items.Add(New ListViewItem(itms))
        Else
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass04.Rows(RowGridSelect).Cells(1).Value
                itms(1) = "" ' Иначе невольно могут быть внесены в таблицу автозаполнения тм с одинаковыми заглавиями, которые всё же имеют два разных списка
                itms(2) = DGV_Klass04.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass04.Rows(RowGridSelect).Cells(4).Value
                ' Запись в нужный тип предмета прямо отсюда в массив PrdmData
                PrdmData(StrExlIdPrdmt, 0) = 4
                ' Shortfall against the grade-4 head count. For example, PrlUchnkKlv(4) of 60 and
                ' 75 copies in cell 4 give -15, which the next line turns into 0.
                Dim NewNeedVal As Integer = PrlUchnkKlv(4) - DGV_Klass04.Rows(RowGridSelect).Cells(4).Value
                If NewNeedVal < 0 Then NewNeedVal = 0
                ' Округляем вычисленное значение процентов в большую сторону
                Dim NewValueInPercent As Integer = Math.Ceiling(CDec(DGV_Klass04.Rows(RowGridSelect).Cells(4).Value) *
                                                                UpDwnNewPercent.Value / 100)
                ' Column 1 of the PrdmData row holds the total to order: the clamped shortfall
                ' plus the rounded-up reserve percent of cell 4.
                PrdmData(StrExlIdPrdmt, 1) = NewNeedVal + NewValueInPercent
                ' Запись суммы списания предмета в массив PrdmData - заглавие, список состоит с одного адреса (заглавие ТМ)
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass04.Rows(RowGridSelect).Cells(7).Value
                ' StrExlIdPrdmt is shared by all four handlers, so grade-3 to grade-6 rows
                ' interleave in PrdmData in the order the calls are made.
                StrExlIdPrdmt += 1
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass04.CurrentRow.Cells(1).Value
                ' Manual combined mode blanks the second column too, but it writes nothing to
                ' PrdmData and leaves the cursor unchanged.
                itms(1) = ""

                itms(2) = DGV_Klass04.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass04.CurrentRow.Cells(4).Value
            End If
            ' This is the same one-cell key as in the grade-3 combined branch.
            Dim StrSrch As String = itms(0) & itms(1)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel4.Items.Count - 1
                Dim StrTmp As String = LVwParallel4.Items(i).SubItems(0).Text & LVwParallel4.Items(i).SubItems(1).Text
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 4-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel4.Items.Add(New ListViewItem(itms))
        End If

    End Sub

    ''' <summary>
    ''' Grade-5 counterpart, bound to DGV_Klass05, LVwParallel5 and PrlUchnkKlv(5).
    ''' </summary>
    Private Sub DGV_Klass05_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles DGV_Klass05.MouseDoubleClick
        ' Same empty-grid guard as in the other handlers.
        If DGV_Klass05.Rows.Count = 0 Then Exit Sub
        If Not ChkBoxJoinUchbPrdm.Checked Then
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass05.Rows(RowGridSelect).Cells(1).Value
                itms(1) = DGV_Klass05.Rows(RowGridSelect).Cells(2).Value
                itms(2) = DGV_Klass05.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass05.Rows(RowGridSelect).Cells(4).Value
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass05.CurrentRow.Cells(1).Value
                itms(1) = DGV_Klass05.CurrentRow.Cells(2).Value
                itms(2) = DGV_Klass05.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass05.CurrentRow.Cells(4).Value
            End If
            ' The key is built from cells 1 to 3 and compared with columns 0 to 2 of LVwParallel5.
            Dim StrSrch As String = itms(0) & itms(1) & itms(2)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel5.Items.Count - 1
                Dim StrTmp As String = LVwParallel5.Items(i).SubItems(0).Text & LVwParallel5.Items(i).SubItems(1).Text &
                    LVwParallel5.Items(i).SubItems(2).Text
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 5-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel5.Items.Add(New ListViewItem(itms))
        Else
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass05.Rows(RowGridSelect).Cells(1).Value
                itms(1) = "" ' Иначе невольно могут быть внесены в таблицу автозаполнения тм с одинаковыми заглавиями, которые всё же имеют два разных списка
                itms(2) = DGV_Klass05.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass05.Rows(RowGridSelect).Cells(4).Value
                ' Запись в нужный тип предмета прямо отсюда в массив PrdmData
                PrdmData(StrExlIdPrdmt, 0) = 5
                ' For example, PrlUchnkKlv(5) of 90 with 90 copies gives a shortfall of 0; with a
                ' 20% reserve, the total stored below is Ceiling(18) = 18.
                Dim NewNeedVal As Integer = PrlUchnkKlv(5) - DGV_Klass05.Rows(RowGridSelect).Cells(4).Value
                If NewNeedVal < 0 Then NewNeedVal = 0
                ' Округляем вычисленное значение процентов в большую сторону
                Dim NewValueInPercent As Integer = Math.Ceiling(CDec(DGV_Klass05.Rows(RowGridSelect).Cells(4).Value) *
                                                                UpDwnNewPercent.Value / 100)
                ' The sum goes to PrdmData column 1. Column 0 already holds grade code 5, and
                ' column 2 will receive cell 7.
                PrdmData(StrExlIdPrdmt, 1) = NewNeedVal + NewValueInPercent
                ' Запись суммы списания предмета в массив PrdmData - заглавие, список состоит с одного адреса (заглавие ТМ)
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass05.Rows(RowGridSelect).Cells(7).Value
                StrExlIdPrdmt += 1
            ElseIf AutoCreateFill = False Then
                ' Manual entry reads CurrentRow and skips the PrdmData bookkeeping.
                itms(0) = DGV_Klass05.CurrentRow.Cells(1).Value
                itms(1) = ""

                itms(2) = DGV_Klass05.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass05.CurrentRow.Cells(4).Value
            End If
            Dim StrSrch As String = itms(0) & itms(1)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel5.Items.Count - 1
                ' Cell 3 is left out of the combined key, so on a manual click a row with the same
                ' cell 1 but a different cell 3 is refused as a duplicate.
                Dim StrTmp As String = LVwParallel5.Items(i).SubItems(0).Text & LVwParallel5.Items(i).SubItems(1).Text
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 5-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel5.Items.Add(New ListViewItem(itms))
        End If

    End Sub

    ''' <summary>
    ''' Grade-6 counterpart, bound to DGV_Klass06, LVwParallel6 and PrlUchnkKlv(6).
    ''' </summary>
    Private Sub DGV_Klass06_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles DGV_Klass06.MouseDoubleClick
        If DGV_Klass06.Rows.Count = 0 Then Exit Sub
        ' The checkbox is read on every call, so entries added under either setting end up in the
        ' same list view.
        If Not ChkBoxJoinUchbPrdm.Checked Then
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass06.Rows(RowGridSelect).Cells(1).Value
                itms(1) = DGV_Klass06.Rows(RowGridSelect).Cells(2).Value
                itms(2) = DGV_Klass06.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass06.Rows(RowGridSelect).Cells(4).Value
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass06.CurrentRow.Cells(1).Value
                itms(1) = DGV_Klass06.CurrentRow.Cells(2).Value
                itms(2) = DGV_Klass06.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass06.CurrentRow.Cells(4).Value
            End If
            ' Same three-cell key as in the other grades, compared with columns 0 to 2 of
            ' LVwParallel6.
            Dim StrSrch As String = itms(0) & itms(1) & itms(2)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel6.Items.Count - 1
                Dim StrTmp As String = LVwParallel6.Items(i).SubItems(0).Text & LVwParallel6.Items(i).SubItems(1).Text &
                    LVwParallel6.Items(i).SubItems(2).Text
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 6-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel6.Items.Add(New ListViewItem(itms))
        Else
            Dim itms(3) As String
            If AutoCreateFill = True Then
                itms(0) = DGV_Klass06.Rows(RowGridSelect).Cells(1).Value
                itms(1) = "" ' Иначе невольно могут быть внесены в таблицу автозаполнения тм с одинаковыми заглавиями, которые всё же имеют два разных списка
                itms(2) = DGV_Klass06.Rows(RowGridSelect).Cells(3).Value
                itms(3) = DGV_Klass06.Rows(RowGridSelect).Cells(4).Value
                ' Запись в нужный тип предмета прямо отсюда в массив PrdmData
                PrdmData(StrExlIdPrdmt, 0) = 6
                ' Grade-6 example: 50 pupils, 30 copies and a 15% reserve give 20 + Ceiling(4.5) =
                ' 20 + 5 = 25.
                Dim NewNeedVal As Integer = PrlUchnkKlv(6) - DGV_Klass06.Rows(RowGridSelect).Cells(4).Value
                ' Clamping means surplus stock cannot reduce the reserve part of the total below
                ' its own rounded value.
                If NewNeedVal < 0 Then NewNeedVal = 0
                ' Округляем вычисленное значение процентов в большую сторону
                Dim NewValueInPercent As Integer = Math.Ceiling(CDec(DGV_Klass06.Rows(RowGridSelect).Cells(4).Value) *
                                                                UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = NewNeedVal + NewValueInPercent
                ' Запись суммы списания предмета в массив PrdmData - заглавие, список состоит с одного адреса (заглавие ТМ)
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass06.Rows(RowGridSelect).Cells(7).Value
                ' After the grade-6 write, the cursor points past the row just filled, ready for
                ' whichever handler runs next.
                StrExlIdPrdmt += 1
            ElseIf AutoCreateFill = False Then
                itms(0) = DGV_Klass06.CurrentRow.Cells(1).Value
                ' The blank second column gives manual combined entries the same shape as
                ' automatic ones, so their keys compare alike.
                itms(1) = ""

                itms(2) = DGV_Klass06.CurrentRow.Cells(3).Value
                itms(3) = DGV_Klass06.CurrentRow.Cells(4).Value
            End If
            Dim StrSrch As String = itms(0) & itms(1)
            ' Проверка двойного внесения учебников в таблицу автозаполнения
            For i As Integer = 0 To LVwParallel6.Items.Count - 1
                Dim StrTmp As String = LVwParallel6.Items(i).SubItems(0).Text & LVwParallel6.Items(i).SubItems(1).Text
                ' Duplicates are refused only on manual clicks, as in the other branches.
                If StrSrch = StrTmp And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 6-ых классов", MsgBoxStyle.Information,
                           "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
            Next
            ' Внесение в таблицу автозаполнения
            LVwParallel6.Items.Add(New ListViewItem(itms))
        End If

    End Sub

#End Region

End Class
