' Loads textbook lists from an OleDb database into grids and lets the user choose rows for a
' report. It runs two parallel flows: school-fund rows go from DGVUchbSchool into
' DGVUchbSchoolProm and end in ProcSumMode12_13, and FPU rows go from DGVUchbFPU into
' DGVUchbFPUProm and end in ProcSumMode14_15. The grade radio buttons write a SQL filter into the
' shared field WhereKlass and then reload the matching grid. Because the FPU query splices
' WhereKlass in as raw text, that field must be empty or end with a space. A pair of buttons per
' flow switches between the source grid and the intermediate grid, and DGVKlassy keeps a running
' row total of numeric cells.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

#Region "Учебный фонд. Получение учебников из фонда школы"
    'Процедура наполнения DGV для беор.фонда и учебников. Отработка триггеров.
    '===============================================================================
    Friend Sub ProcDGVMode14_15() 'Процедура наполнения DGV для беор.фонда и учебников. Расширенная выборка.
        ' Builds the FPU query from the current WhereKlass, binds the result to DGVUchbFPU and
        ' styles both FPU grids. It then takes one of two paths depending on ChkBoxUchbFPUSelect:
        ' automatic selection and summing, or the manual selection panel.
        Dim LclDA As OleDbDataAdapter
        Dim LclDT As DataTable
        Dim LclCmnd As OleDbCommand
        Dim LclEx As Exception
        Dim LogSW As StreamWriter
        Dim Clr As Color
        Try
            ' WhereKlass is inserted between FROM and ORDER BY. For example, "WHERE
            ' (...='1-2-3-4') " yields "FROM [FPU] WHERE (...) ORDER BY ...". The selected column
            ' order (id, title, autor, klass, predmetid) fixes the indexes 0-4 used for styling
            ' and copying below.
            LclCmnd = New OleDbCommand("SELECT " _
           & "[FPU].[id]" _
           & ",[FPU].[title]" _
           & ",[FPU].[autor]" _
           & ",[FPU].[klass]" _
           & ",[FPU].[predmetid] " _
           & "FROM [FPU] " _
           & WhereKlass _
           & "ORDER BY [FPU].[title],[FPU].[klass]", LclConStr)
            ' DataAdapter.Fill opens the command's connection if it is closed and closes it again
            ' afterwards, so no explicit Open is needed here.
            LclDA = New OleDbDataAdapter(LclCmnd)
            LclDT = New DataTable
            LclDA.Fill(LclDT)
            ' A new DataTable is bound on each call, so the previous grade's rows are replaced
            ' rather than merged.
            DGVUchbFPU.DataSource = LclDT
        Catch LclEx
            ' The message box shows only the first 150 characters of the exception text, while the
            ' log line below keeps 300.
            MsgBox("Не удалось получить список учебников из ФПУ." & vbNewLine & Microsoft.VisualBasic.Left(LclEx.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                ' The log is opened in append mode with UTF-8 and is written only when LogEnabled
                ' is set.
                LogSW = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                Try
                    LogSW.WriteLine(TimeString & "  Не удалось получить список учебников  из ФПУ." & vbNewLine & Microsoft.VisualBasic.Left(LclEx.ToString, 300))
                Finally
                    ' The inner Finally releases the log file even if WriteLine throws.
                    If LogSW IsNot Nothing Then LogSW.Dispose()
                End Try
            End If
        End Try

        '== Настройка внешнего вида  DGVUchbFPU123 ====================================================
        DGVUchbFPU.ColumnHeadersHeight = 35
        ' The styling runs after the Try block whether or not the query succeeded. Columns 0 (id)
        ' and 4 (predmetid) are hidden but still exist, which lets DgvFPUListAdd copy them.
        DGVUchbFPU.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchbFPU.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGVUchbFPU.Columns(0).Visible = False
        DGVUchbFPU.Columns(4).Visible = False
        DGVUchbFPU.Columns(1).HeaderText = "Наименование"
        DGVUchbFPU.Columns(2).HeaderText = "Авторский коллектив"
        DGVUchbFPU.Columns(3).HeaderText = "Параллель"
        DGVUchbFPU.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbFPU.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbFPU.Columns(3).Width = 200

        '== Настройка внешнего вида  DGVUchbFPUProm123 ================================================
        DGVUchbFPUProm.ColumnHeadersHeight = 35
        DGVUchbFPUProm.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVUchbFPUProm.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' DGVUchbFPUProm is styled by the same indexes, so it needs at least five columns in the
        ' query's order, because DgvFPUListAdd copies cells 0-4 into it positionally.
        DGVUchbFPUProm.Columns(0).Visible = False
        DGVUchbFPUProm.Columns(4).Visible = False
        DGVUchbFPUProm.Columns(1).HeaderText = "Наименование"
        DGVUchbFPUProm.Columns(2).HeaderText = "Авторский коллектив"
        DGVUchbFPUProm.Columns(3).HeaderText = "Параллель"
        DGVUchbFPUProm.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbFPUProm.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGVUchbFPUProm.Columns(3).Width = 200

        ' In automatic mode the order matters: DgvFPUListAdd copies only selected rows, so
        ' DgvFPUSelectAll must run first. Summing comes last, once the intermediate grid is
        ' filled. Each reload in this mode appends rows to DGVUchbFPUProm without clearing it.
        If Not (ChkBoxUchbFPUSelect.Checked) Then 'если режим автоматический, то
            PanAuto.Enabled = False             ' панель динамического выбора выключаем
            PanAuto.Visible = False
            PanBackGround.Visible = True        ' панель отчета включаем
            PanBackGround.Enabled = True
            DgvFPUSelectAll()
            DgvFPUListAdd()
            ProcSumMode14_15()                  'Обработка суммы данных для режимов 14-15.
        ElseIf ChkBoxUchbFPUSelect.Checked Then ' если режим ручнной выборки, то
            PanAutoUchbFPU.Visible = True       ' панель ручного выбора учебников включаем
            PanAutoUchbFPU.Enabled = True
        End If
    End Sub

#Region "Ручной выбор школьных учебников"
    '=========================================================================================================================================
    '== Ручной выбор школьных учебников. '==================================================================================================== 
    '== Таблица DGVKlassy ====================================================================================================================
    Private Sub DGVKlassy_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DGVKlassy.CurrentCellDirtyStateChanged
        ' The edit is committed first. The commit clears the dirty state, which raises this event
        ' again, and that pass checks and sums the committed value.
        If DGVKlassy.IsCurrentCellDirty Then
            DGVKlassy.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Exit Sub
        End If
        '== Проверка вводимых данных '======================================================================= 
        If Not (IsNumeric(DGVKlassy.Rows(DGVKlassy.CurrentRow.Index).Cells(DGVKlassy.CurrentCell.ColumnIndex).Value)) Then 'Если не число, то
            MsgBox("Введены не подходящие данные. Используйте только цифры.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            DGVKlassy.Rows(DGVKlassy.CurrentRow.Index).Cells(DGVKlassy.CurrentCell.ColumnIndex).Value = 0
        Else
            '== Суммирование строки. '===========================================================================

            DGVKlassy.Rows(DGVKlassy.CurrentRow.Index).Cells(7).Value = 0 'сброс ячейки с суммой строки перед суммированием.
            ' Pending window messages are processed after the total is zeroed and before the loop
            ' adds the six cells back in.
            Application.DoEvents()
            For x = 1 To 6
                ' CType converts an empty cell (Nothing) to 0. A text value such as "2.5" becomes
                ' 2 under VB's banker's rounding. The other five cells are not re-checked here, so
                ' this step relies on them already holding numbers.
                DGVKlassy.Rows(DGVKlassy.CurrentRow.Index).Cells(7).Value += CType(DGVKlassy.Rows(DGVKlassy.CurrentRow.Index).Cells(x).Value, Integer)
            Next
        End If
    End Sub

    '== Быстрая вырорка учебников в таблицу DGVUchbFPU. 
    Private Sub RBttSchlSelct01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct01.CheckedChanged
        ' The filter for a grade matches klass values by exact string equality: the grade itself
        ' plus the listed range strings that contain it. Grade 1 matches '1', '1-2' and '1-2-3-4'.
        ' A range string not written into this list would not match.
        If RBttSchlSelct01.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct02.CheckedChanged
        If RBttSchlSelct02.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct03.CheckedChanged
        If RBttSchlSelct03.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct04.CheckedChanged
        If RBttSchlSelct04.Checked Then
            ' Grade 4 is the only primary grade that also pulls in '4-5', which is shared with
            ' grade 5.
            WhereKlass = "WHERE ([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct05.CheckedChanged
        If RBttSchlSelct05.Checked Then
            ' From grade 5 upward, the wide range '5-6-7-8-9' appears in the filters for grades 5
            ' through 9.
            WhereKlass = "WHERE ([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct06.CheckedChanged
        If RBttSchlSelct06.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct07.CheckedChanged
        If RBttSchlSelct07.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct08.CheckedChanged
        If RBttSchlSelct08.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct09.CheckedChanged
        If RBttSchlSelct09.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct10.CheckedChanged
        If RBttSchlSelct10.Checked Then
            ' Grades 10 and 11 share only the range '10-11'.
            WhereKlass = "WHERE ([FPU].[klass]='10' Or [FPU].[klass]='10-11') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelct11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelct11.CheckedChanged
        If RBttSchlSelct11.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='11' Or [FPU].[klass]='10-11') "
            ProcDGVMode12_13()
        End If
    End Sub

    Private Sub RBttSchlSelctAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttSchlSelctAll.CheckedChanged
        If RBttSchlSelctAll.Checked Then
            ' For the all-grades choice, ticking either checkbox leaves the bare text "WHERE " in
            ' WhereKlass with no grade condition. With neither box ticked the filter is empty.
            ' Either way no grade restriction is applied, and ProcDGVMode12_13 reloads the grid.
            If ChkBoxUchbShcOldNo.Checked Or ChkBoxUchbShcObmnNo.Checked Then
                WhereKlass = "WHERE "
            Else
                WhereKlass = ""
            End If
            ProcDGVMode12_13()
        End If
    End Sub

    '== Процедуры управляющих кнопов DGVUchbSchool. '==============================================================================================================
    Private Sub BttUchbSchoolSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolSelectAll.Click
        DgvSchoolSelectAll()
    End Sub

    ''' <summary>
    ''' This is called by its button and, being Friend, can be reached from elsewhere in the form.
    ''' It marks each row of DGVUchbSchool as selected one at a time.
    ''' </summary>
    Friend Sub DgvSchoolSelectAll()
        For x = 0 To DGVUchbSchool.Rows.Count - 1
            DGVUchbSchool.Rows(x).Selected = True
        Next
    End Sub

    Private Sub BttUchbSchoolListAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolListAdd.Click
        DgvSchoolListAdd()
    End Sub

    ''' <summary>
    ''' Appends a copy of each selected DGVUchbSchool row to DGVUchbSchoolProm, in grid order. There
    ''' is no duplicate check, so adding the same row twice gives two entries.
    ''' </summary>
    Friend Sub DgvSchoolListAdd()
        For x = 0 To DGVUchbSchool.Rows.Count - 1
            If DGVUchbSchool.Rows(x).Selected Then
                ' Rows.Add with values works only on a grid that has no DataSource.
                ' DGVUchbSchoolProm therefore holds unbound columns whose order must match source
                ' cells 0-6.
                Me.DGVUchbSchoolProm.Rows.Add( _
                DGVUchbSchool.Rows(x).Cells(0).Value _
                , DGVUchbSchool.Rows(x).Cells(1).Value _
                , DGVUchbSchool.Rows(x).Cells(2).Value _
                , DGVUchbSchool.Rows(x).Cells(3).Value _
                , DGVUchbSchool.Rows(x).Cells(4).Value _
                , DGVUchbSchool.Rows(x).Cells(5).Value _
                , DGVUchbSchool.Rows(x).Cells(6).Value)
            End If
        Next

        'Выборка учебников и наполнение прогресс бара. ==================
        PicBoxGrBllSch01.Visible = True
        ' A short animation shows seven picture boxes in turn. Each new box appears before the
        ' previous one is hidden. Sleep blocks the UI thread, so DoEvents after each change lets
        ' the form repaint. The eight 25 ms pauses add up to about 200 ms.
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch02.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch01.Visible = False
        Application.DoEvents()

        PicBoxGrBllSch03.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch02.Visible = False
        Application.DoEvents()

        PicBoxGrBllSch04.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch03.Visible = False
        Application.DoEvents()

        PicBoxGrBllSch05.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch04.Visible = False
        Application.DoEvents()

        PicBoxGrBllSch06.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch05.Visible = False
        Application.DoEvents()

        PicBoxGrBllSch07.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllSch06.Visible = False
        Application.DoEvents()

        Threading.Thread.Sleep(25)
        ' The last box is hidden so that none remain visible after the animation.
        PicBoxGrBllSch07.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub BttUchbSchoolListDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolListDel.Click
        Dim y As Integer
        Dim z As Integer

        ' CntVal is sized from SelectedRows.Count; with nothing selected it has length zero and
        ' both loops do nothing. Removal runs from the highest index down, so earlier removals do
        ' not shift the rows still to be removed. For example, with rows 1, 3 and 4 selected,
        ' CntVal is {4, 3, 1}, and removing them in that order leaves the original rows 0 and 2.
        Dim CntVal(DGVUchbSchoolProm.SelectedRows.Count - 1) As Integer

        y = 0
        ' Scanning from the last row to the first is what puts CntVal in descending order.
        For x = DGVUchbSchoolProm.Rows.Count - 1 To 0 Step -1      'Список выбранных учебников.
            If DGVUchbSchoolProm.Rows(x).Selected Then
                CntVal(y) = DGVUchbSchoolProm.Rows(x).Index
                y = y + 1
            End If
        Next

        'Удаление выбранных учебников из Промежуточного DGV.
        For z = 0 To CntVal.Count - 1
            DGVUchbSchoolProm.Rows.RemoveAt(CntVal(z))
        Next

    End Sub

    '== Процедуры управляющих кнопов DGVUchbSchoolProm. 
    '===============================================================================================================================================================
    Private Sub BttUchbSchoolSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolSelected.Click
        ' Switches the school panel to the intermediate list. It hides the source grid and the Add
        ' button, disables Select All, and shows the Delete button and the button that switches
        ' back. BttUchbSchoolSelect_Click sets exactly the opposite states.
        BttUchbSchoolSelected.Enabled = False
        BttUchbSchoolSelected.Visible = False

        BttUchbSchoolSelect.Enabled = True
        BttUchbSchoolSelect.Visible = True

        BttUchbSchoolListAdd.Enabled = False
        BttUchbSchoolListAdd.Visible = False

        BttUchbSchoolListDel.Enabled = True
        BttUchbSchoolListDel.Visible = True

        BttUchbSchoolSelectAll.Enabled = False

        DGVUchbSchool.Enabled = False
        DGVUchbSchool.Visible = False

        DGVUchbSchoolProm.Enabled = True
        DGVUchbSchoolProm.Visible = True
    End Sub

    ''' <summary>
    ''' Returns to the source grid by reversing every state that BttUchbSchoolSelected_Click set, so
    ''' rows can be added again.
    ''' </summary>
    Private Sub BttUchbSchoolSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolSelect.Click
        BttUchbSchoolSelected.Enabled = True
        BttUchbSchoolSelected.Visible = True

        BttUchbSchoolSelect.Enabled = False
        BttUchbSchoolSelect.Visible = False

        BttUchbSchoolListAdd.Enabled = True
        BttUchbSchoolListAdd.Visible = True

        BttUchbSchoolListDel.Enabled = False
        BttUchbSchoolListDel.Visible = False

        BttUchbSchoolSelectAll.Enabled = True
        DGVUchbSchool.Enabled = True
        DGVUchbSchool.Visible = True

        DGVUchbSchoolProm.Enabled = False
        DGVUchbSchoolProm.Visible = False
    End Sub

    '== Принятие и формирование отчета для переноса учебников из Школьного ФСО в школьный ФПУ.'=========================
    Private Sub BttUchbSchoolNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbSchoolNext.Click
        ' Uses the same panel swap as the automatic FPU path, then hands the chosen school rows to
        ' ProcSumMode12_13.
        PanAuto.Enabled = False         ' панель динамического выбора выключаем
        PanAuto.Visible = False
        PanBackGround.Visible = True    ' панель отчета включаем
        PanBackGround.Enabled = True
        ProcSumMode12_13()              'Обработка суммы данных для режимов 12-13.
    End Sub

    '== Установка фокусировки на DGV при наведении курсора. '================================================================================
    Private Sub DGVUchbSchool_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchbSchool.MouseEnter
        ' Moving the pointer over a grid gives it focus, so keyboard and wheel input reach the
        ' grid without a click first.
        DGVUchbSchool.Focus()
    End Sub
    Private Sub DGVUchbSchoolProm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchbSchoolProm.MouseEnter
        DGVUchbSchoolProm.Focus()

    End Sub

    'Быстрая вырорка учебников в таблицу DGVUchbFPU123
    Private Sub RBttFpuSelct01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct01.CheckedChanged
        ' The Checked test reloads the grid only for the grade that was just chosen, not for the
        ' button that is being unchecked.
        If RBttFpuSelct01.Checked Then
            ' These FPU filters are identical to the school ones but reload through
            ' ProcDGVMode14_15. That procedure also repeats its mode branch, so in automatic mode
            ' each grade change appends the new grade's rows and sums again.
            WhereKlass = "WHERE ([FPU].[klass]='1' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct02.CheckedChanged
        If RBttFpuSelct02.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='2' Or [FPU].[klass]='1-2' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct03.CheckedChanged
        If RBttFpuSelct03.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='3' Or [FPU].[klass]='3-4' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct04.CheckedChanged
        If RBttFpuSelct04.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='4' Or [FPU].[klass]='3-4' Or [FPU].[klass]='4-5' Or [FPU].[klass]='1-2-3-4') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct05.CheckedChanged
        If RBttFpuSelct05.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='5' Or [FPU].[klass]='4-5' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct06.CheckedChanged
        If RBttFpuSelct06.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='6' Or [FPU].[klass]='5-6' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct07.CheckedChanged
        If RBttFpuSelct07.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='7' Or [FPU].[klass]='5-6-7' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='6-7' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct08.CheckedChanged
        If RBttFpuSelct08.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='8' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct09.CheckedChanged
        If RBttFpuSelct09.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='9' Or [FPU].[klass]='5-6-7-8-9' Or [FPU].[klass]='7-8-9' Or [FPU].[klass]='8-9') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct10.CheckedChanged
        If RBttFpuSelct10.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='10' Or [FPU].[klass]='10-11') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelct11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelct11.CheckedChanged
        If RBttFpuSelct11.Checked Then
            WhereKlass = "WHERE ([FPU].[klass]='11' Or [FPU].[klass]='10-11') "
            ProcDGVMode14_15()
        End If
    End Sub

    Private Sub RBttFpuSelctAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBttFpuSelctAll.CheckedChanged
        If RBttFpuSelctAll.Checked Then
            ' The empty filter loads the whole FPU table. Unlike the school counterpart, no
            ' checkbox affects it.
            WhereKlass = ""
            ProcDGVMode14_15()
        End If
    End Sub

    '== Процедуры управляющих кнопов DGVUchbFPU12 и DGVUchbFPU23.
    '===============================================================================================================================================================
    Private Sub BttUchbFPUSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUSelectAll.Click
        DgvFPUSelectAll()
    End Sub

    ''' <summary>
    ''' Marks each row of DGVUchbFPU as selected. ProcDGVMode14_15 relies on this in automatic mode
    ''' before calling DgvFPUListAdd.
    ''' </summary>
    Friend Sub DgvFPUSelectAll()
        For x = 0 To DGVUchbFPU.Rows.Count - 1
            DGVUchbFPU.Rows(x).Selected = True
        Next
    End Sub

    Private Sub BttUchbFPUListAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUListAdd.Click
        DgvFPUListAdd()
    End Sub

    ''' <summary>
    ''' Copies cells 0-4 of each selected DGVUchbFPU row into DGVUchbFPUProm, including the hidden
    ''' id and predmetid. Repeated calls add duplicates.
    ''' </summary>
    Friend Sub DgvFPUListAdd()
        For x = 0 To DGVUchbFPU.Rows.Count - 1
            If DGVUchbFPU.Rows(x).Selected Then
                Me.DGVUchbFPUProm.Rows.Add( _
                DGVUchbFPU.Rows(x).Cells(0).Value _
                , DGVUchbFPU.Rows(x).Cells(1).Value _
                , DGVUchbFPU.Rows(x).Cells(2).Value _
                , DGVUchbFPU.Rows(x).Cells(3).Value _
                , DGVUchbFPU.Rows(x).Cells(4).Value)
            End If
        Next
        'Выборка учебников и наполнение прогресс бара. ==================
        PicBoxGrBllFpu01.Visible = True
        ' Runs the same seven-step picture-box animation as the school list, again with eight 25
        ' ms pauses.
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu02.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu01.Visible = False
        Application.DoEvents()
        PicBoxGrBllFpu03.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu02.Visible = False
        Application.DoEvents()
        PicBoxGrBllFpu04.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu03.Visible = False
        Application.DoEvents()
        PicBoxGrBllFpu05.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu04.Visible = False
        Application.DoEvents()
        PicBoxGrBllFpu06.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu05.Visible = False
        Application.DoEvents()
        PicBoxGrBllFpu07.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu06.Visible = False
        Application.DoEvents()
        Threading.Thread.Sleep(25)
        PicBoxGrBllFpu07.Visible = False
        Application.DoEvents()
    End Sub

    Private Sub BttUchbFPUListDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUListDel.Click
        Dim y As Integer
        Dim z As Integer

        ' This uses the same bottom-up index collection as the school list. Rows are removed from
        ' the highest index down, so the remaining indexes stay valid.
        Dim CntVal(DGVUchbFPUProm.SelectedRows.Count - 1) As Integer

        y = 0
        For x = DGVUchbFPUProm.Rows.Count - 1 To 0 Step -1      'Список выбранных учебников.
            If DGVUchbFPUProm.Rows(x).Selected Then
                CntVal(y) = DGVUchbFPUProm.Rows(x).Index
                y = y + 1
            End If
        Next

        'Удаление выбранных учебников из Промежуточного DGV.
        For z = 0 To CntVal.Count - 1
            DGVUchbFPUProm.Rows.RemoveAt(CntVal(z))
        Next
    End Sub

    '== Процедуры управляющих кнопов DGVUchbFPUProm12 и DGVUchbFPUProm23.
    '===============================================================================================================================================================
    Private Sub BttUchbFPUSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUSelected.Click
        ' Switches the FPU panel to the intermediate list. BttUchbFPUSelect_Click below restores
        ' the opposite state of every control touched here.
        BttUchbFPUSelected.Enabled = False
        BttUchbFPUSelected.Visible = False

        BttUchbFPUSelect.Enabled = True
        BttUchbFPUSelect.Visible = True

        BttUchbFPUListAdd.Enabled = False
        BttUchbFPUListAdd.Visible = False

        BttUchbFPUListDel.Enabled = True
        BttUchbFPUListDel.Visible = True

        BttUchbFPUSelectAll.Enabled = False
        DGVUchbFPU.Enabled = False
        DGVUchbFPU.Visible = False

        DGVUchbFPUProm.Enabled = True
        DGVUchbFPUProm.Visible = True
    End Sub

    Private Sub BttUchbFPUSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUSelect.Click
        ' Returns to the source FPU grid so more rows can be selected and added.
        BttUchbFPUSelected.Enabled = True
        BttUchbFPUSelected.Visible = True

        BttUchbFPUSelect.Enabled = False
        BttUchbFPUSelect.Visible = False

        BttUchbFPUListAdd.Enabled = True
        BttUchbFPUListAdd.Visible = True

        BttUchbFPUListDel.Enabled = False
        BttUchbFPUListDel.Visible = False

        BttUchbFPUSelectAll.Enabled = True
        DGVUchbFPU.Enabled = True
        DGVUchbFPU.Visible = True

        DGVUchbFPUProm.Enabled = False
        DGVUchbFPUProm.Visible = False
    End Sub

    Private Sub BttUchbFPUNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUchbFPUNext.Click
        ' Closes manual mode with the same panel swap used by the automatic path, then sums
        ' whatever DGVUchbFPUProm holds at this point.
        PanAuto.Enabled = False         ' панель динамического выбора выключаем
        PanAuto.Visible = False
        PanBackGround.Visible = True    ' панель отчета включаем
        PanBackGround.Enabled = True
        ProcSumMode14_15()              'Обработка суммы данных для режимов 14-15.

    End Sub

    '== Установка фокусировки на DGV при наведении курсора. '================================================================================
    Private Sub DGVUchbFPU_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchbFPU.MouseEnter
        ' Focusing on hover lets wheel and keyboard input reach the FPU grids without a click
        ' first.
        DGVUchbFPU.Focus()
    End Sub

    Private Sub DGVUchbFPUProm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVUchbFPUProm.MouseEnter
        DGVUchbFPUProm.Focus()
    End Sub

#End Region

#End Region

End Class
