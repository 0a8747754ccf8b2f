' Handlers for two radio-button groups, one per grid, that pick a grade filter for the debtor
' lists. Each handler puts a condition string on [FPU].[klass] into PromDolgUchn or PromDolgPrpd.
' Where the handler has a grade, it also stores that grade in UchnKlssSelect or PrpdKlssSelect. It
' then calls ProcUchnDolgSearch or ProcPrpdDolgSearch and enables BttDolgClear only if the
' matching grid has rows afterwards. The two groups keep separate filter and grade fields but
' share BttDolgClear, so its state follows whichever search ran last. The MouseEnter handlers give
' focus to the grid under the pointer.
Partial Public Class FormDolghniki
    Inherits System.Windows.Forms.Form

#Region "ОБРАБОТКА НАЖАТИЯ КНОПОК В МЕНЮ (ПРОМЕЖУТОК ВЫДАЧИ ДОЛЖНИКОВ)"

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (3 класс)
    ''' </summary>
    Private Sub RbttP3Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP3Uchn.CheckedChanged
        ' CheckedChanged fires for the button that loses the check as well as the one that gains
        ' it, so this guard makes only the newly selected button run a search. Without it one
        ' click would search twice.
        If RbttP3Uchn.Checked = True Then
            ' The condition is an SQL fragment of exact string comparisons. It matches the single
            ' grade and every combined-grade value that contains it: here '3', '3-4' and
            ' '1-2-3-4'. A row whose klass is '4-5' or '2' does not match. Any combined value not
            ' listed, such as '2-3', is never picked up for grade 3.
            PromDolgUchn = "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')"
            ' Numeric form of the same selection, kept next to the string filter in a separate
            ' field.
            UchnKlssSelect = 3
            ' The filter and grade are assigned before this call, so anything the search reads
            ' from them reflects the button just checked.
            ProcUchnDolgSearch()
            ' The clear button depends only on the rows in the pupil grid at this moment. An empty
            ' result disables it even if the other grid still has rows.
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (4 класс)
    ''' </summary>
    Private Sub RbttP4Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP4Uchn.CheckedChanged
        If RbttP4Uchn.Checked = True Then
            ' '3-4' and '4-5' are listed here and also for grades 3 and 5. A book with klass '4-5'
            ' therefore shows up under both grade 4 and grade 5.
            PromDolgUchn = "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')"
            UchnKlssSelect = 4
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (5 класс)
    ''' </summary>
    Private Sub RbttP5Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP5Uchn.CheckedChanged
        If RbttP5Uchn.Checked = True Then
            ' Grade 5 is the first grade that the '5-6-7-8-9' value covers. '4-5', '5-6' and
            ' '5-6-7' are the other combined values that include 5.
            PromDolgUchn = "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')"
            UchnKlssSelect = 5
            ProcUchnDolgSearch()

            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (6 класс)
    ''' </summary>
    Private Sub RbttP6Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP6Uchn.CheckedChanged
        If RbttP6Uchn.Checked = True Then
            ' The same rule applies: '6' plus every listed combined value containing 6 ('5-6',
            ' '5-6-7', '5-6-7-8-9', '6-7').
            PromDolgUchn = "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')"
            UchnKlssSelect = 6
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (7 класс)
    ''' </summary>
    Private Sub RbttP7Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP7Uchn.CheckedChanged
        If RbttP7Uchn.Checked = True Then
            ' Grade 7 has the most alternatives, six in all, because 7 falls inside ranges that
            ' start at 5, 6 and 7.
            PromDolgUchn = "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')"
            UchnKlssSelect = 7
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (8 класс)
    ''' </summary>
    Private Sub RbttP8Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP8Uchn.CheckedChanged
        If RbttP8Uchn.Checked = True Then
            ' For example, klass '7-8-9' matches here and also under grades 7 and 9. Plain '7'
            ' does not match here.
            PromDolgUchn = "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"
            UchnKlssSelect = 8
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (9 класс)
    ''' </summary>
    Private Sub RbttP9Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP9Uchn.CheckedChanged
        If RbttP9Uchn.Checked = True Then
            ' Grade 9 ends the ranges that start at 5, 7 and 8, so those three combined values
            ' join the plain '9'.
            PromDolgUchn = "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"
            UchnKlssSelect = 9
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (10 класс)
    ''' </summary>
    Private Sub RbttP10Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP10Uchn.CheckedChanged
        If RbttP10Uchn.Checked = True Then
            ' For grades 10 and 11 the only combined value is '10-11', so each condition has two
            ' alternatives.
            PromDolgUchn = "([FPU].[klass]='10' Or [FPU].[klass]='10-11')"
            UchnKlssSelect = 10
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (11 класс)
    ''' </summary>
    Private Sub RbttP11Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP11Uchn.CheckedChanged
        If RbttP11Uchn.Checked = True Then
            PromDolgUchn = "([FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            UchnKlssSelect = 11
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (12 класс)
    ''' </summary>
    Private Sub RbttP12Uchn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP12Uchn.CheckedChanged
        If RbttP12Uchn.Checked = True Then
            ' Besides '12', this condition also accepts '11' and '10-11'. Rows filed under grade
            ' 11 therefore appear under grade 12 too.
            PromDolgUchn = "([FPU].[klass]='12' Or [FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            UchnKlssSelect = 12
            ProcUchnDolgSearch()
            If Me.DGVAbnmUchn.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (Полный)
    ''' </summary>
    Private Sub RBttPrpdFullInfo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBttPrpdFullInfo.CheckedChanged
        If RBttPrpdFullInfo.Checked = True Then
            ' "-1" is a bare value, not a condition on [FPU].[klass]. PrpdKlssSelect is not
            ' touched here, so it keeps the grade from the last specific selection.
            PromDolgPrpd = "-1"
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (Без класса (0))
    ''' </summary>
    Private Sub RbttP0Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP0Prpd.CheckedChanged
        If RbttP0Prpd.Checked = True Then
            ' "0" is also a bare value rather than an SQL condition. Unlike the full option, it
            ' does set the grade field to 0.
            PromDolgPrpd = "0"
            PrpdKlssSelect = 0
            ProcPrpdDolgSearch()
            ' The button state comes from the subject grid alone, the same as the pupil handlers
            ' do with their own grid.
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (1 класс)
    ''' </summary>
    Private Sub RbttP1Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP1Prpd.CheckedChanged
        If RbttP1Prpd.Checked = True Then
            ' The grade conditions in this group are the same strings as the pupil group's. They
            ' go into PromDolgPrpd and PrpdKlssSelect instead, so a choice in one group never
            ' changes the other group's filter.
            PromDolgPrpd = "([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            PrpdKlssSelect = 1
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (2 класс)
    ''' </summary>
    Private Sub RbttP2Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP2Prpd.CheckedChanged
        If RbttP2Prpd.Checked = True Then
            ' Grade 2 shares '1-2' with grade 1 and '1-2-3-4' with grades 1, 3 and 4.
            PromDolgPrpd = "([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4')"
            PrpdKlssSelect = 2
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (3 класс)
    ''' </summary>
    Private Sub RbttP3Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP3Prpd.CheckedChanged
        If RbttP3Prpd.Checked = True Then
            PromDolgPrpd = "([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4')"
            PrpdKlssSelect = 3
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (4 класс)
    ''' </summary>
    Private Sub RbttP4Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP4Prpd.CheckedChanged
        If RbttP4Prpd.Checked = True Then
            ' '4-5' is the range that links the lower grades with grade 5, so it is listed both
            ' here and under grade 5.
            PromDolgPrpd = "([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4')"
            PrpdKlssSelect = 4
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (5 класс)
    ''' </summary>
    Private Sub RbttP5Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP5Prpd.CheckedChanged
        If RbttP5Prpd.Checked = True Then
            PromDolgPrpd = "([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9')"
            PrpdKlssSelect = 5
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (6 класс)
    ''' </summary>
    Private Sub RbttP6Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP6Prpd.CheckedChanged
        If RbttP6Prpd.Checked = True Then
            PromDolgPrpd = "([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7')"
            PrpdKlssSelect = 6
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (7 класс)
    ''' </summary>
    Private Sub RbttP7Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP7Prpd.CheckedChanged
        If RbttP7Prpd.Checked = True Then
            ' Same six alternatives as the pupil grade 7 handler, checked as exact string
            ' equality.
            PromDolgPrpd = "([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9')"
            PrpdKlssSelect = 7
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (8 класс)
    ''' </summary>
    Private Sub RbttP8Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP8Prpd.CheckedChanged
        If RbttP8Prpd.Checked = True Then
            PromDolgPrpd = "([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9')"
            PrpdKlssSelect = 8
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (9 класс)
    ''' </summary>
    Private Sub RbttP9Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP9Prpd.CheckedChanged
        If RbttP9Prpd.Checked = True Then
            ' The literal is split with &, and the joined string is the same as the pupil grade 9
            ' condition.
            PromDolgPrpd = "([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9'" & _
                           " Or [FPU].[klass]='8-9')"
            PrpdKlssSelect = 9
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (10 класс)
    ''' </summary>
    Private Sub RbttP10Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP10Prpd.CheckedChanged
        If RbttP10Prpd.Checked = True Then
            PromDolgPrpd = "([FPU].[klass]='10' Or [FPU].[klass]='10-11')"
            PrpdKlssSelect = 10
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (11 класс)
    ''' </summary>
    Private Sub RbttP11Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP11Prpd.CheckedChanged
        If RbttP11Prpd.Checked = True Then
            ' The condition matches only '11' and '10-11'. It does not cover '12', although the
            ' grade 12 condition does cover '11'.
            PromDolgPrpd = "([FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            PrpdKlssSelect = 11
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Обрабатывает нажатие кнопки (12 класс)
    ''' </summary>
    Private Sub RbttP12Prpd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbttP12Prpd.CheckedChanged
        If RbttP12Prpd.Checked = True Then
            ' As with the pupil grade 12 handler, rows with klass '11' or '10-11' also appear in
            ' this selection.
            PromDolgPrpd = "([FPU].[klass]='12' Or [FPU].[klass]='11' Or [FPU].[klass]='10-11')"
            PrpdKlssSelect = 12
            ProcPrpdDolgSearch()
            If Me.DGVAbnmPrpd.Rows.Count > 0 Then
                BttDolgClear.Enabled = True
            Else
                BttDolgClear.Enabled = False
            End If
        End If
    End Sub

#End Region
#Region "РЕНТГЕН, СВЕТОФОР И Т.Д."

    Private Sub DGVAbnmPrpd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVAbnmPrpd.MouseEnter
        ' WinForms sends mouse-wheel input to the focused control. Taking focus on hover lets the
        ' wheel scroll this grid without a click first.
        DGVAbnmPrpd.Focus()
    End Sub

    Private Sub DGVAbnmUch_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVAbnmUchn.MouseEnter
        ' Same hover-to-focus behaviour for the pupil grid.
        DGVAbnmUchn.Focus()
    End Sub

    Private Sub DGVKlass_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVKlass.MouseEnter
        ' Same hover-to-focus behaviour for the class grid.
        DGVKlass.Focus()
    End Sub

#End Region

End Class
