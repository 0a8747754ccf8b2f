' Builds the exchange-fund report for every class parallel and moves it into the ReoGrid workbook
' `RGrid`, where it can be edited and saved. The automatic run simulates clicks on each parallel's
' radio button and on the report button. Report lines collect in the shared `StringExcelInfoObm`
' array, and `StringExcelIndexObm` is the write cursor. `IndexRowsPool5Obm` flags with 1 the rows
' that hold a parallel heading. The move-to-Excel button, which the automatic run reveals, copies
' the buffer into a fresh sheet, merges and styles the heading rows, then blanks the buffer and
' calls `ProcObmnHdrCreate`. The other handlers clear lists and buffers, handle the clipboard,
' name new sheets, save the workbook, reset sheets or the book, and tick or untick the move list.
Imports System.Text
Imports unvell.ReoGrid.Graphics
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.Worksheet
Imports unvell.ReoGrid.CellTypes

Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the summary for every parallel in one pass. `PerformClick` raises each Click handler
    ''' synchronously, so the selection and report handlers finish before the next line runs.
    ''' `StringExcelIndexObm` is shared with them throughout.
    ''' </summary>
    Private Sub BttAutoCreateObFond_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttAutoCreateObFond.Click
        ' АВТОМАТИЧЕСКОЕ ФОРМИРОВАНИЕ ОТЧЕТА ДЛЯ СВОДНЫХ СПИСКОВ ПАРАЛЛЕЛИ И ОБМЕННОГО ФОНДА В EXCEL
        AutoCreateFill = True
        ' `Select12Kls` stays True only for this run and is set back to False near the end, so the
        ' handlers fired by the simulated clicks below see it set.
        Select12Kls = True
        PrBarObmenAuto.Value = 0
        ' Проверяем - заполнена ли таблица со сводными списками по обменному пулу
        If LVwObFondAll.Items.Count > 0 Then
            ' When the list already holds data the user must choose. No leaves everything
            ' untouched and abandons the run. Yes empties the data through the clear button's
            ' handler before refilling.
            Dim MsgQustanObm1 As MsgBoxResult = MsgBox("В сводном списке обменного фонда уже присутствуют данные по некоторым параллелям." _
            & vbNewLine & "Если продолжить - эти данные будут расформированы, и сформируется полная выборка сведений по всем параллелям." _
            & vbNewLine & vbNewLine & "Продолжить автоматическое формирование отчета?", vbYesNo + vbQuestion, "Школьная БИБЛИОТЕКА")
            If MsgQustanObm1 = vbNo Then
                Exit Sub
            ElseIf MsgQustanObm1 = vbYes Then
                ' Whatever parallel is selected, that handler blanks `StringExcelInfoObm` and
                ' `IndexRowsPool5Obm` and calls `ProcObmnHdrCreate`. The list views are emptied
                ' only when the All button (case 13) is the current selection.
                BttClearSelectedObFond.PerformClick()
            End If
        End If
        PanObmenAuto.Visible = True
        PanObmenAuto.Enabled = True
        ' `DoEvents` lets the progress panel paint before the long run of simulated clicks keeps
        ' the UI thread busy.
        Application.DoEvents()
        ' Теперь делаем автоматическое наполнение списка, проходя по всем параллелям. Вызываем наполнение списка в фокусе щелчком на соответствующей кнопке выбора параллели
        '<---------  1  ->
        If Kl00YesNo = "Klass0ExistsYes" Then
            ' Parallel 0 is reported only when `Kl00YesNo` holds its exists marker. Each parallel
            ' follows the same pattern: write the heading into column 0 of the cursor row, flag
            ' that row with 1 so the export merges it, then advance. For example, with the cursor
            ' at 7 the heading lands in row 7 and the report starts at row 8.
            StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 0-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
            ' The report click runs with the cursor on the row after the heading. The increment
            ' that follows skips one row past wherever the report left the cursor, separating it
            ' from the next heading.
            RBttKlassSelectOF0.PerformClick() : BttReportObFond.PerformClick()
            ' The progress bar moves one step per parallel from 0 to 11. Parallel 12 adds no step.
            StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        End If
        '<---------  2  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 1-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        ' Parallels 1 to 11 are always reported, each with the same heading, report and gap steps
        ' as parallel 0.
        RBttKlassSelectOF1.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  3  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 2-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF2.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  4  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 3-их КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF3.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  5  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 4-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF4.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  6  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 5-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF5.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  7  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 6-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF6.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  8  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 7-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF7.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<---------  9  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 8-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF8.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<-------- 10  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 9-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF9.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<-------- 11  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 10-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF10.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<-------- 12  ->
        StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 11-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
        RBttKlassSelectOF11.PerformClick() : BttReportObFond.PerformClick()
        StringExcelIndexObm += 1 : PrBarObmenAuto.Value += 1
        '<-------- 13  ->
        If Kl12YesNo = "Klass12ExistsYes" Then
            ' Parallel 12 is reported only when `Kl12YesNo` holds its exists marker. It takes a
            ' heading and a gap row but no progress step.
            StringExcelInfoObm(StringExcelIndexObm, 0) = "ИЗБЫТОК УЧЕБНИКОВ НА ПАРАЛЛЕЛИ 12-ых КЛАССОВ" : IndexRowsPool5Obm(StringExcelIndexObm) = 1 : StringExcelIndexObm += 1
            RBttKlassSelectOF12.PerformClick() : BttReportObFond.PerformClick()
            StringExcelIndexObm += 1
        End If
        ' Setting the bar to `Maximum` makes it end full however many steps were taken, whether or
        ' not parallels 0 and 12 exist.
        PrBarObmenAuto.Value = PrBarObmenAuto.Maximum
        ' Hiding the report button and showing the export button means the filled buffer can only
        ' be exported until the clear handler restores the report button.
        BttReportObFond.Enabled = False : BttReportObFond.Visible = False
        BttObmenMoveToExcel.Visible = True
        BttObmenMoveToExcel.Enabled = True
        ' Расскраска и выбор первой вкладки параллелей (ВСЕ-0)
        RBttKlassSelectOFAll.PerformClick()
        PanObmenAuto.Visible = False
        PanObmenAuto.Enabled = False
        ' `Select12Kls` goes back to False and `UntilBlock01` is raised. `AutoCreateFill`, set
        ' True at the start, is left True.
        Select12Kls = False
        UntilBlock01 = True
    End Sub
    Private Sub LVwObFondAll_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles LVwObFondAll.MouseHover
        ' Для того что бы во время автоматического формирования отчета после отработки триггера DoEvents() программа не переходила в другой пункты меню
        LVwObFondAll.Focus()
    End Sub

    ''' <summary>
    ''' Clears either everything (case 13, the All button) or only one parallel's selection flag and
    ''' button colour. In both cases the report buffer is blanked, the report button comes back and
    ''' the export button is hidden.
    ''' </summary>
    Private Sub BttClearSelectedObFond_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClearSelectedObFond.Click
        ' Очистка:
        ' a) - Основного списка; б) - списка неподлежащих к переносу; в) - кнопки выбора параллели и массива выбранности параллели; г) кнопки управления
        ' Если стоит радио кнопка Все-0
        Select Case vParallelSelectedFObmen
            Case 13
                ' Очищаем основной список
                For v4FObmen = LVwObFondAll.Items.Count - 1 To 0 Step -1
                    ' Removing from the last item to the first keeps the remaining indexes valid
                    ' while the loop shrinks the list.
                    LVwObFondAll.Items.RemoveAt(v4FObmen)
                Next v4FObmen
                ' Очищаем список неподлежащих к переносу
                For v4FObmen = LVwMoveObFond.Items.Count - 1 To 0 Step -1
                    LVwMoveObFond.Items.RemoveAt(v4FObmen)
                Next v4FObmen
                ' Отключаем кнопки управления
                BttSrvMove.Enabled = False : BttChekedAll.Enabled = False : BttChekedNull.Enabled = False : BttDELItemSelection.Enabled = False
                ' Очищаем массив и кнопки выбора для мониторинга отчетов (заранее повторы ячеек проверяются в фокусе 13-го включения )
                For v4FObmen = 0 To 13
                    ' Flags 0 to 13 are reset, covering parallels 0 to 12 plus index 13, which
                    ' matches the All case.
                    ParallelSelectedBlockObmen(v4FObmen) = False
                Next v4FObmen
                RBttKlassSelectOF0.BackColor = Color.Gainsboro : RBttKlassSelectOF1.BackColor = Color.Gainsboro : RBttKlassSelectOF2.BackColor = Color.Gainsboro
                RBttKlassSelectOF3.BackColor = Color.Gainsboro : RBttKlassSelectOF4.BackColor = Color.Gainsboro : RBttKlassSelectOF5.BackColor = Color.Gainsboro
                RBttKlassSelectOF6.BackColor = Color.Gainsboro : RBttKlassSelectOF7.BackColor = Color.Gainsboro : RBttKlassSelectOF8.BackColor = Color.Gainsboro
                RBttKlassSelectOF9.BackColor = Color.Gainsboro : RBttKlassSelectOF10.BackColor = Color.Gainsboro : RBttKlassSelectOF11.BackColor = Color.Gainsboro
                RBttKlassSelectOF12.BackColor = Color.Gainsboro
            ' For a single parallel only its flag and button colour are reset. Its rows stay in
            ' `LVwObFondAll` and `LVwMoveObFond`.
            Case 0
                ParallelSelectedBlockObmen(0) = False : RBttKlassSelectOF0.BackColor = Color.Gainsboro
            Case 1
                ParallelSelectedBlockObmen(1) = False : RBttKlassSelectOF1.BackColor = Color.Gainsboro
            Case 2
                ParallelSelectedBlockObmen(2) = False : RBttKlassSelectOF2.BackColor = Color.Gainsboro
            Case 3
                ParallelSelectedBlockObmen(3) = False : RBttKlassSelectOF3.BackColor = Color.Gainsboro
            Case 4
                ParallelSelectedBlockObmen(4) = False : RBttKlassSelectOF4.BackColor = Color.Gainsboro
            Case 5
                ParallelSelectedBlockObmen(5) = False : RBttKlassSelectOF5.BackColor = Color.Gainsboro
            Case 6
                ParallelSelectedBlockObmen(6) = False : RBttKlassSelectOF6.BackColor = Color.Gainsboro
            Case 7
                ParallelSelectedBlockObmen(7) = False : RBttKlassSelectOF7.BackColor = Color.Gainsboro
            Case 8
                ParallelSelectedBlockObmen(8) = False : RBttKlassSelectOF8.BackColor = Color.Gainsboro
            Case 9
                ParallelSelectedBlockObmen(9) = False : RBttKlassSelectOF9.BackColor = Color.Gainsboro
            Case 10
                ParallelSelectedBlockObmen(10) = False : RBttKlassSelectOF10.BackColor = Color.Gainsboro
            Case 11
                ParallelSelectedBlockObmen(11) = False : RBttKlassSelectOF11.BackColor = Color.Gainsboro
            Case 12
                ParallelSelectedBlockObmen(12) = False : RBttKlassSelectOF12.BackColor = Color.Gainsboro
        End Select
        ' Управляющие канопки
        BttReportObFond.Enabled = True : BttReportObFond.Visible = True
        BttObmenMoveToExcel.Enabled = False : BttObmenMoveToExcel.Visible = False
        ' Очищаем массив хранения выгруженных списков
        For v2Indexsb = 0 To CInt(StringExcelInfoObm.Length / 10 - 1)
            StringExcelInfoObm(v2Indexsb, 0) = "" : StringExcelInfoObm(v2Indexsb, 1) = "" : StringExcelInfoObm(v2Indexsb, 2) = "" : StringExcelInfoObm(v2Indexsb, 3) = "" : StringExcelInfoObm(v2Indexsb, 4) = ""
            IndexRowsPool5Obm(v2Indexsb) = 0
        Next v2Indexsb
        ' Called after the blanking loop, so it runs on an emptied buffer.
        ProcObmnHdrCreate()
    End Sub

    ''' <summary>
    ''' Writes buffer rows 0 through `StringExcelIndexObm` (inclusive, so cursor plus one rows) into
    ''' a fresh workbook. It then merges flagged heading rows, styles fixed header rows, shows the
    ''' sheet tab and empties the buffer. `RGrid.Reset` first discards every existing sheet and its
    ''' content.
    ''' </summary>
    Private Sub BttObmenMoveToExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttObmenMoveToExcel.Click
        RGrid.Reset()
        RGrid.CurrentWorksheet.Name = "Лист1"
        ' The text format is applied before any value is set, so the strings are kept as written
        ' rather than being read as numbers or dates.
        RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, unvell.ReoGrid.DataFormat.CellDataFormatFlag.Text)
        For v1IndexsEx = 0 To StringExcelIndexObm
            ' Если строк в Excel больше 200 - добавляем строку(и) внизу
            If v1IndexsEx > 199 Then
                ' The code treats rows 0 to 199 as already present. From index 200 on, one row is
                ' appended per iteration before writing, so the sheet grows in step; index 200
                ' appends the 201st row. The format is reapplied so appended rows are text too.
                RGrid.CurrentWorksheet.AppendRows(1)
                RGrid.CurrentWorksheet.SetRangeDataFormat(RangePosition.EntireRange, unvell.ReoGrid.DataFormat.CellDataFormatFlag.Text)
            End If
            RGrid.CurrentWorksheet(v1IndexsEx, 0) = StringExcelInfoObm(v1IndexsEx, 0)
            RGrid.CurrentWorksheet(v1IndexsEx, 1) = StringExcelInfoObm(v1IndexsEx, 1)
            RGrid.CurrentWorksheet(v1IndexsEx, 2) = StringExcelInfoObm(v1IndexsEx, 2)
            RGrid.CurrentWorksheet(v1IndexsEx, 3) = StringExcelInfoObm(v1IndexsEx, 3)
            RGrid.CurrentWorksheet(v1IndexsEx, 4) = StringExcelInfoObm(v1IndexsEx, 4)
        Next v1IndexsEx
        ' Объединение ячеек в Excel
        For v2IndexsUn = 0 To StringExcelIndexObm
            If IndexRowsPool5Obm(v2IndexsUn) = 1 Then
                ' `RangePosition(row, 0, 1, 5)` spans one row and five columns, A to E, so each
                ' parallel heading reads as one wide cell.
                RGrid.CurrentWorksheet.MergeRange(New RangePosition(v2IndexsUn, 0, 1, 5))
            Else
                ' Ordinary rows get their last three columns centred.
                RGrid.CurrentWorksheet.Cells(v2IndexsUn, 2).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(v2IndexsUn, 3).Style.HAlign = ReoGridHorAlign.Center
                RGrid.CurrentWorksheet.Cells(v2IndexsUn, 4).Style.HAlign = ReoGridHorAlign.Center
            End If
        Next v2IndexsUn
        ' Устанавливаем ширину колонок
        RGrid.CurrentWorksheet.ColumnHeaders(0).Width = 400 : RGrid.CurrentWorksheet.ColumnHeaders(1).Width = 400 : RGrid.CurrentWorksheet.ColumnHeaders(2).Width = 70
        RGrid.CurrentWorksheet.ColumnHeaders(3).Width = 80 : RGrid.CurrentWorksheet.ColumnHeaders(4).Width = 70
        ' Подправляем форматирование шапки таблицы
        RGrid.CurrentWorksheet.Cells(0, 0).Style.FontName = "Times New Roman" : RGrid.CurrentWorksheet.Cells(0, 0).Style.Bold = True : RGrid.CurrentWorksheet.Cells(0, 0).Style.FontSize = 14
        RGrid.CurrentWorksheet.Cells(1, 0).Style.FontName = "Times New Roman" : RGrid.CurrentWorksheet.Cells(1, 0).Style.FontSize = 12
        RGrid.CurrentWorksheet.Cells(1, 0).Style.HAlign = ReoGridHorAlign.Right
        RGrid.CurrentWorksheet.Cells(6, 0).Style.Bold = True : RGrid.CurrentWorksheet.Cells(6, 1).Style.Bold = True : RGrid.CurrentWorksheet.Cells(6, 2).Style.Bold = True : RGrid.CurrentWorksheet.Cells(6, 3).Style.Bold = True
        RGrid.CurrentWorksheet.Cells(6, 4).Style.Bold = True
        ' Красим шапку
        RGrid.CurrentWorksheet.Cells(2, 0).Style.BackColor = Color.LightGray : RGrid.CurrentWorksheet.Cells(2, 1).Style.BackColor = Color.LightGray
        RGrid.CurrentWorksheet.Cells(2, 2).Style.BackColor = Color.LightGray : RGrid.CurrentWorksheet.Cells(2, 3).Style.BackColor = Color.LightGray
        RGrid.CurrentWorksheet.Cells(2, 4).Style.BackColor = Color.LightGray : RGrid.CurrentWorksheet.Cells(2, 2).Style.HAlign = ReoGridHorAlign.Center
        RGrid.CurrentWorksheet.Cells(2, 3).Style.HAlign = ReoGridHorAlign.Center : RGrid.CurrentWorksheet.Cells(2, 4).Style.HAlign = ReoGridHorAlign.Center
        ' Подправляем форматирование таблицы строк параллелей - в строке заголовка параллели задаем шрифт и цвет фона
        For v2IndexsUn = 3 To IndexRowsPool5Obm.Count - 1
            If IndexRowsPool5Obm(v2IndexsUn) = 1 Then
                RGrid.CurrentWorksheet.Cells(v2IndexsUn, 0).Style.FontName = "Times New Roman" : RGrid.CurrentWorksheet.Cells(v2IndexsUn, 0).Style.BackColor = Color.LightGray
                RGrid.CurrentWorksheet.SetSettings(WorksheetSettings.Edit_AllowAdjustRowHeight, True)
            End If
        Next v2IndexsUn
        ' Очищаем временные массивы
        TabControl1.SelectedIndex = 1
        For v2Indexsb = 0 To CInt(StringExcelInfoObm.Length / 10 - 1)
            StringExcelInfoObm(v2Indexsb, 0) = "" : StringExcelInfoObm(v2Indexsb, 1) = "" : StringExcelInfoObm(v2Indexsb, 2) = "" : StringExcelInfoObm(v2Indexsb, 3) = "" : StringExcelInfoObm(v2Indexsb, 4) = ""
            IndexRowsPool5Obm(v2Indexsb) = 0
        Next v2Indexsb
        ProcObmnHdrCreate()
        ' Управляем кнопками
        BttObmenMoveToExcel.Enabled = False : vOpenFileExcel = True
        FormGeneral.mnuCloseFileExcel.Enabled = True : FormGeneral.mnuSaveFileExcel.Enabled = True
    End Sub

    Private Sub BttExclSheetCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCut.Click
        ' Each clipboard button acts only when ReoGrid reports the operation possible for the
        ' current selection. Otherwise the click does nothing.
        If RGrid.CurrentWorksheet.CanCut() Then
            RGrid.CurrentWorksheet.Cut()
        End If
    End Sub

    Private Sub BttExclSheetCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCopy.Click
        If RGrid.CurrentWorksheet.CanCopy() Then
            RGrid.CurrentWorksheet.Copy()
        End If
    End Sub

    Private Sub BttExclSheetPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetPaste.Click
        If RGrid.CurrentWorksheet.CanPaste() Then
            RGrid.CurrentWorksheet.Paste()
        End If
    End Sub


    ''' <summary>
    ''' Hover feedback for the clipboard buttons: light blue while the pointer is over a button,
    ''' back to the system control colour when it leaves.
    ''' </summary>
    Private Sub BttExclSheetCut_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCut.MouseLeave
        BttExclSheetCut.BackColor = SystemColors.Control
    End Sub
    Private Sub BttExclSheetCut_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCut.MouseEnter
        BttExclSheetCut.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetCopy_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCopy.MouseLeave
        BttExclSheetCopy.BackColor = SystemColors.Control
    End Sub
    Private Sub BttExclSheetCopy_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetCopy.MouseEnter
        BttExclSheetCopy.BackColor = Color.LightBlue
    End Sub

    Private Sub BttExclSheetPaste_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetPaste.MouseLeave
        BttExclSheetPaste.BackColor = SystemColors.Control
    End Sub
    Private Sub BttExclSheetPaste_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttExclSheetPaste.MouseEnter
        BttExclSheetPaste.BackColor = Color.LightBlue
    End Sub


    Private Sub RGrid_WorksheetInserted(ByVal sender As Object, ByVal e As unvell.ReoGrid.Events.WorksheetInsertedEventArgs) Handles RGrid.WorksheetInserted
        ' Присвоение листу наименования при его создании
        Dim vWorksheetsCountS = RGrid.Worksheets.Count
        ' The new sheet is named after the sheet count, stepping past names already in use, so a
        ' third sheet becomes "Лист3".
        Dim vWorksheetsNameS As String = "Лист" & vWorksheetsCountS
        ' Comparing against `e.Worksheet` ends the loop when the only sheet with the candidate
        ' name is the inserted one. For example, with Лист1 and Лист3 present, a third sheet tries
        ' Лист3, finds it taken and settles on Лист4.
        Do While RGrid.GetWorksheetByName(vWorksheetsNameS) IsNot Nothing AndAlso RGrid.GetWorksheetByName(vWorksheetsNameS) IsNot e.Worksheet
            vWorksheetsCountS += 1 : vWorksheetsNameS = "Лист" & vWorksheetsCountS
        Loop
        e.Worksheet.Name = vWorksheetsNameS
    End Sub
    Private Sub BttOtchetSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttOtchetSaveAs.Click
        ' Nothing happens unless the dialog returns OK. The chosen path is kept in
        ' `ExelFlPthSaved` and the whole workbook is written in the Excel 2007 format.
        If SaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExelFlPthSaved = SaveFileDialog.FileName
            RGrid.Save(ExelFlPthSaved, unvell.ReoGrid.IO.FileFormat.Excel2007, Encoding.UTF8)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the current worksheet and leaves other sheets in place. `vOpenFileExcel` and the
    ''' `FormGeneral` close and save menus are still turned off.
    ''' </summary>
    Private Sub BttClearSheetExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClearSheetExcel.Click
        ' Очищаем лист книги Excel
        RGrid.CurrentWorksheet.Reset()
        ' Управляем кнопками
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False : FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub

    ''' <summary>
    ''' Resets the whole workbook and turns off the same flag and menus as the sheet handler.
    ''' </summary>
    Private Sub BttClearBookExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttClearBookExcel.Click
        ' Очищаем Книгу Excel
        RGrid.Reset()
        vOpenFileExcel = False
        FormGeneral.mnuCloseFileExcel.Enabled = False : FormGeneral.mnuSaveFileExcel.Enabled = False
    End Sub

    ''' <summary>
    ''' Ticks every row in `LVwMoveObFond`. On an empty list the loop runs zero times.
    ''' </summary>
    Private Sub BttChekedAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttChekedAll.Click
        For vIndexsChk = 0 To LVwMoveObFond.Items.Count - 1
            LVwMoveObFond.Items(vIndexsChk).Checked = True
        Next vIndexsChk
    End Sub

    ''' <summary>
    ''' Unticks every row in `LVwMoveObFond`, mirroring the tick-all handler. An empty list leaves
    ''' the loop with nothing to do.
    ''' </summary>
    Private Sub BttChekedNull_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttChekedNull.Click
        For vIndexsChk = 0 To LVwMoveObFond.Items.Count - 1
            LVwMoveObFond.Items(vIndexsChk).Checked = False
        Next vIndexsChk
    End Sub

End Class
