' Builds per-grade report lists from the grade 11 and grade 12 grids and lets the user remove
' entries from any of the thirteen parallel lists. A double-click on a grid row copies four cells
' into that grade's ListView. When ChkBoxJoinUchbPrdm is checked, the entry is keyed by subject
' alone. During automatic fill it also writes a quantity row into PrdmData at index StrExlIdPrdmt
' and advances that index. AutoCreateFill decides which row is read: RowGridSelect in automatic
' mode, CurrentRow otherwise. Double-clicking a list item removes the focused item, and moving the
' pointer over a list gives it focus.
Imports System.Globalization.CultureInfo
Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    '=====================================================================================================================
    '//					Двойное нажатие мышкой ячейку таблицы DataGrid Класса параллели для снятия выбора
    '=====================================================================================================================
    Private Sub DGV_Klass11_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass11.MouseDoubleClick
        ' With no rows there is no current row to read, so the cell reads below would fail.
        If DGV_Klass11.Rows.Count = 0 Then Exit Sub
        Dim BufList() As String, Strk, Strl As String, bufIntQuntAll, bufIntQuntTora As Integer
        ' Unchecked means one list entry per book (title, second and third columns); checked means
        ' one entry per subject, with the second column blanked.
        If ChkBoxJoinUchbPrdm.Checked = False Then
            '=====================================================================================================================
            '//					Выбор учмников приведение в список
            '=====================================================================================================================
            ReDim BufList(3)
            ' In automatic mode the row index comes from RowGridSelect rather than the user's
            ' click, so RowGridSelect must point to a valid row of DGV_Klass11 before this runs.
            If AutoCreateFill = True Then
                BufList(0) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(1).Value)
                BufList(1) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(2).Value)
                BufList(2) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(3).Value)
                BufList(3) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(4).Value)
            ElseIf AutoCreateFill = False Then
                BufList(0) = CStr(DGV_Klass11.CurrentRow.Cells(1).Value)
                BufList(1) = CStr(DGV_Klass11.CurrentRow.Cells(2).Value)
                BufList(2) = CStr(DGV_Klass11.CurrentRow.Cells(3).Value)
                BufList(3) = CStr(DGV_Klass11.CurrentRow.Cells(4).Value)
            End If
            ' The duplicate key is the first three grid columns joined with no separator, compared
            ' with the first three subitems of each existing list entry.
            Strk = BufList(0) & BufList(1) & BufList(2)
            For i = 0 To LVwParallel11.Items.Count - 1
                Strl = LVwParallel11.Items(i).SubItems(0).Text & LVwParallel11.Items(i).SubItems(1).Text & LVwParallel11.Items(i).SubItems(2).Text
                ' The duplicate check applies only in manual mode; automatic fill appends without
                ' rejecting repeats, and a rejected manual pick leaves the list unchanged.
                If Strk = Strl And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 11-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                End If
            Next i
            ' The four buffer values become the item text and its three subitems, in grid column
            ' order 1 to 4.
            LVwParallel11.Items.Add(New ListViewItem(BufList))
        ElseIf ChkBoxJoinUchbPrdm.Checked = True Then
            ReDim BufList(3)
            If AutoCreateFill = True Then
                BufList(0) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(1).Value)
                ' Blanking the second column makes the entry stand for the subject as a whole, and
                ' it is also why the duplicate key below uses only the first column.
                BufList(1) = ""
                BufList(2) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(3).Value)
                BufList(3) = CStr(DGV_Klass11.Rows(RowGridSelect).Cells(4).Value)
                ' Column 0 of the PrdmData row records the grade this quantity belongs to.
                PrdmData(StrExlIdPrdmt, 0) = 11
                ' The shortfall is the grade's value in PrlUchnkKlv minus the grid's column 4
                ' value, clamped at zero. Example: 120 − 100 = 20, while 120 − 130 = −10 becomes
                ' 0.
                bufIntQuntAll = PrlUchnkKlv(11) - DGV_Klass11.Rows(RowGridSelect).Cells(4).Value
                If bufIntQuntAll < 0 Then bufIntQuntAll = 0
                ' Adds UpDwnNewPercent percent of column 4, rounded up. With column 4 = 100 and
                ' 5%, this gives 5, so column 1 becomes 20 + 5 = 25. With column 4 = 130, it gives
                ' ceiling(6.5) = 7, so column 1 becomes 0 + 7 = 7.
                bufIntQuntTora = Math.Ceiling(CDec(DGV_Klass11.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = bufIntQuntAll + bufIntQuntTora
                ' Column 2 copies grid column 7 as it stands; that column is not shown in the list
                ' entry.
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass11.Rows(RowGridSelect).Cells(7).Value
                ' Advancing the shared index makes the next automatic pick from either grade write
                ' the following PrdmData row, so PrdmData must have room for every pick.
                StrExlIdPrdmt = StrExlIdPrdmt + 1
            ElseIf AutoCreateFill = False Then
                BufList(0) = CStr(DGV_Klass11.CurrentRow.Cells(1).Value)
                BufList(1) = ""
                BufList(2) = CStr(DGV_Klass11.CurrentRow.Cells(3).Value)
                BufList(3) = CStr(DGV_Klass11.CurrentRow.Cells(4).Value)
            End If
            ' In subject mode the key is column 1 plus the empty string, so two books of the same
            ' subject count as duplicates in manual mode.
            Strk = BufList(0) & BufList(1)
            For i = 0 To LVwParallel11.Items.Count - 1
                Strl = LVwParallel11.Items(i).SubItems(0).Text & LVwParallel11.Items(i).SubItems(1).Text
                If Strk = Strl And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 11-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                End If
            Next i
            LVwParallel11.Items.Add(New ListViewItem(BufList))
        End If
    End Sub
    ''' <summary>
    ''' Mirrors the grade 11 handler for grade 12, writing to LVwParallel12 and using entry 12 of
    ''' PrlUchnkKlv.
    ''' </summary>
    Private Sub DGV_Klass12_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DGV_Klass12.MouseDoubleClick
        ' Does nothing at all when VariablesKit.Kl12YesNo holds this value, even if the grid has
        ' rows.
        If VariablesKit.Kl12YesNo = "Klass12ExistsNo" Then Exit Sub
        If DGV_Klass12.Rows.Count = 0 Then Exit Sub
        Dim BufList() As String, Strk, Strl As String, bufIntQuntAll, bufIntQuntTora As Integer
        If ChkBoxJoinUchbPrdm.Checked = False Then
            '=====================================================================================================================
            '//					Выбор учмников приведение в список
            '=====================================================================================================================
            ReDim BufList(3)
            ' As for grade 11, automatic mode reads row RowGridSelect, which must be valid for
            ' DGV_Klass12.
            If AutoCreateFill = True Then
                BufList(0) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(1).Value)
                BufList(1) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(2).Value)
                BufList(2) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(3).Value)
                BufList(3) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(4).Value)
            ElseIf AutoCreateFill = False Then
                BufList(0) = CStr(DGV_Klass12.CurrentRow.Cells(1).Value)
                BufList(1) = CStr(DGV_Klass12.CurrentRow.Cells(2).Value)
                BufList(2) = CStr(DGV_Klass12.CurrentRow.Cells(3).Value)
                BufList(3) = CStr(DGV_Klass12.CurrentRow.Cells(4).Value)
            End If
            ' Three-column key, with the check skipped during automatic fill, exactly as in the
            ' grade 11 handler.
            Strk = BufList(0) & BufList(1) & BufList(2)
            For i = 0 To LVwParallel12.Items.Count - 1
                Strl = LVwParallel12.Items(i).SubItems(0).Text & LVwParallel12.Items(i).SubItems(1).Text & LVwParallel12.Items(i).SubItems(2).Text
                If Strk = Strl And AutoCreateFill = False Then
                    MsgBox("Данный учебник уже внесен в список отчета по параллели 12-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                End If
            Next i
            LVwParallel12.Items.Add(New ListViewItem(BufList))
        ElseIf ChkBoxJoinUchbPrdm.Checked = True Then
            ReDim BufList(3)
            If AutoCreateFill = True Then
                BufList(0) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(1).Value)
                BufList(1) = ""
                BufList(2) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(3).Value)
                BufList(3) = CStr(DGV_Klass12.Rows(RowGridSelect).Cells(4).Value)
                ' Grade 12 rows share the PrdmData table and StrExlIdPrdmt with grade 11, so the
                ' rows of both grades interleave in the order they were picked.
                PrdmData(StrExlIdPrdmt, 0) = 12
                ' Shortfall is PrlUchnkKlv(12) minus column 4, floored at zero as above.
                bufIntQuntAll = PrlUchnkKlv(12) - DGV_Klass12.Rows(RowGridSelect).Cells(4).Value
                If bufIntQuntAll < 0 Then bufIntQuntAll = 0
                ' Reserve is column 4 times the percent, rounded up. For example, 40 at 5% gives
                ' ceiling(2.0) = 2.
                bufIntQuntTora = Math.Ceiling(CDec(DGV_Klass12.Rows(RowGridSelect).Cells(4).Value) * UpDwnNewPercent.Value / 100)
                PrdmData(StrExlIdPrdmt, 1) = bufIntQuntAll + bufIntQuntTora
                PrdmData(StrExlIdPrdmt, 2) = DGV_Klass12.Rows(RowGridSelect).Cells(7).Value
                ' Advances the same shared row index used by the grade 11 handler.
                StrExlIdPrdmt = StrExlIdPrdmt + 1
            ElseIf AutoCreateFill = False Then
                BufList(0) = CStr(DGV_Klass12.CurrentRow.Cells(1).Value)
                BufList(1) = ""
                BufList(2) = CStr(DGV_Klass12.CurrentRow.Cells(3).Value)
                BufList(3) = CStr(DGV_Klass12.CurrentRow.Cells(4).Value)
            End If
            ' Subject-only key, as in the grade 11 subject branch.
            Strk = BufList(0) & BufList(1)
            For i = 0 To LVwParallel12.Items.Count - 1
                Strl = LVwParallel12.Items(i).SubItems(0).Text & LVwParallel12.Items(i).SubItems(1).Text
                If Strk = Strl And AutoCreateFill = False Then
                    MsgBox("Данный предмет уже внесен в список отчета по параллели 12-ых классов", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
                End If
            Next i
            ' Appends the four values; in subject mode the second column of the new entry is
            ' empty.
            LVwParallel12.Items.Add(New ListViewItem(BufList))
        End If
    End Sub

    ''' <summary>
    ''' Removes the focused item, which is not necessarily the selected one, and requires
    ''' FocusedItem to be set when the double-click arrives.
    ''' </summary>
    Private Sub LVwParallel0_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel0.MouseDoubleClick
        LVwParallel0.Items.RemoveAt(LVwParallel0.FocusedItem.Index)
    End Sub
    ''' <summary>
    ''' The same single-item removal is repeated for each parallel list below, each tied to its own
    ''' control.
    ''' </summary>
    Private Sub LVwParallel1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel1.MouseDoubleClick
        LVwParallel1.Items.RemoveAt(LVwParallel1.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel2.MouseDoubleClick
        LVwParallel2.Items.RemoveAt(LVwParallel2.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel3.MouseDoubleClick
        LVwParallel3.Items.RemoveAt(LVwParallel3.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel4_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel4.MouseDoubleClick
        LVwParallel4.Items.RemoveAt(LVwParallel4.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel5_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel5.MouseDoubleClick
        LVwParallel5.Items.RemoveAt(LVwParallel5.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel6_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel6.MouseDoubleClick
        LVwParallel6.Items.RemoveAt(LVwParallel6.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel7.MouseDoubleClick
        LVwParallel7.Items.RemoveAt(LVwParallel7.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel8_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel8.MouseDoubleClick
        LVwParallel8.Items.RemoveAt(LVwParallel8.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel9_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel9.MouseDoubleClick
        LVwParallel9.Items.RemoveAt(LVwParallel9.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel10_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel10.MouseDoubleClick
        LVwParallel10.Items.RemoveAt(LVwParallel10.FocusedItem.Index)
    End Sub
    ''' <summary>
    ''' Removing an entry from grades 11 or 12 does not touch rows already written to PrdmData.
    ''' </summary>
    Private Sub LVwParallel11_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel11.MouseDoubleClick
        LVwParallel11.Items.RemoveAt(LVwParallel11.FocusedItem.Index)
    End Sub
    Private Sub LVwParallel12_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel12.MouseDoubleClick
        LVwParallel12.Items.RemoveAt(LVwParallel12.FocusedItem.Index)
    End Sub

    ''' <summary>
    ''' Moving the pointer over a list gives it focus, so its keyboard and focus state follow the
    ''' pointer before any double-click.
    ''' </summary>
    Private Sub LVwParallel0_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel0.MouseMove
        LVwParallel0.Focus()
    End Sub
    Private Sub LVwParallel1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel1.MouseMove
        LVwParallel1.Focus()
    End Sub
    Private Sub LVwParallel2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel2.MouseMove
        LVwParallel2.Focus()
    End Sub
    Private Sub LVwParallel3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel3.MouseMove
        LVwParallel3.Focus()
    End Sub
    Private Sub LVwParallel4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel4.MouseMove
        LVwParallel4.Focus()
    End Sub
    Private Sub LVwParallel5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel5.MouseMove
        LVwParallel5.Focus()
    End Sub
    ''' <summary>
    ''' The handler name differs from its siblings, but the Handles clause binds it to LVwParallel6,
    ''' so the name has no effect.
    ''' </summary>
    Private Sub FLVwParallel6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel6.MouseMove
        LVwParallel6.Focus()
    End Sub
    ''' <summary>
    ''' Likewise bound to LVwParallel7 through its Handles clause.
    ''' </summary>
    Private Sub FLVwParallel7_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel7.MouseMove
        LVwParallel7.Focus()
    End Sub
    Private Sub LVwParallel8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel8.MouseMove
        LVwParallel8.Focus()
    End Sub
    Private Sub LVwParallel9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel9.MouseMove
        LVwParallel9.Focus()
    End Sub
    Private Sub LVwParallel10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel10.MouseMove
        LVwParallel10.Focus()
    End Sub
    Private Sub LVwParallel11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel11.MouseMove
        LVwParallel11.Focus()
    End Sub
    Private Sub LVwParallel12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LVwParallel12.MouseMove
        LVwParallel12.Focus()
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler; it focuses LVwParllAll.
    ''' </summary>
    Private Sub LVwParallelAll_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        LVwParllAll.Focus()
    End Sub
End Class
