' Shows a school library's textbook summary ledger on three tabs: books received, books written
' off, and yearly totals. A fourth tab views xlsx files. Load reads the received rows (those with
' obmen false) and all write-off rows from the OleDb connection into DtIn and DtOut. Shown binds
' them to DgvIn and DgvOut, numbers their rows and builds the totals table for DgvItg by walking
' back one year at a time from the latest year. BttFileSave copies the three grids into ReoGrid
' worksheets and saves them as xlsx, and BttPrint copies the active tab's grid into the shared
' print form. Load must run before Shown, and the FormGeneral menu item stays disabled from Load
' until FormClosed.
Imports System.Data.OleDb
Imports System.IO
Imports unvell.ReoGrid



''' <summary>
''' Fields hold state between events: DtIn and DtOut pass data from Load to Shown, and MinMax links
''' the window-state button to Resize.
''' </summary>
Public Class FormKSU
    ''' <summary>
    ''' True only between a maximize by BttWinState_Click and the next restore or Resize that clears
    ''' it.
    ''' </summary>
    Dim MinMax As Boolean
    ''' <summary>
    ''' Path of the last workbook opened for viewing, kept from the open dialog.
    ''' </summary>
    Dim ExelFlPthSelected As String
    Dim ExelFlPthSaved As String
    ''' <summary>
    ''' Received-books rows in SELECT order: date, id, source document, count, sum. Created in Load
    ''' and bound to DgvIn in Shown.
    ''' </summary>
    Dim DtIn As DataTable
    ''' <summary>
    ''' Write-off rows in SELECT order: date, id, count, sum. Created in Load and bound to DgvOut in
    ''' Shown.
    ''' </summary>
    Dim DtOut As DataTable
    Dim EndSumm As Boolean
    Dim DT_KsuItgPrnt As DataTable
    Dim DT_KsuItg As DataTable
    ''' <summary>
    ''' An empty grid is hidden and disabled rather than styled. Otherwise the headers and widths
    ''' are set by column position, so they follow the order of the columns in DtIn's SELECT.
    ''' </summary>
    Friend Sub ProcDgvInView()
        If DgvIn.Rows.Count = 0 Then
            DgvIn.Enabled = False
            DgvIn.Visible = False
        Else
            ' Column 2 fills the leftover width, so the fixed widths of the other four columns
            ' decide how much text it can show.
            DgvIn.ColumnHeadersHeight = 30
            DgvIn.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DgvIn.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DgvIn.Columns(0).HeaderText = "Дата"
            DgvIn.Columns(1).HeaderText = "№ п."
            DgvIn.Columns(2).HeaderText = "Откуда поступили и данные сопроводительного документа"
            DgvIn.Columns(3).HeaderText = "Колво экз."
            DgvIn.Columns(4).HeaderText = "На сумму"
            DgvIn.Columns(0).Width = 90
            DgvIn.Columns(1).Width = 80
            DgvIn.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DgvIn.Columns(3).Width = 110
            DgvIn.Columns(4).Width = 110
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as ProcDgvInView, for the four columns of DtOut. The date and number columns
    ''' get fixed widths, and both count and sum share the rest.
    ''' </summary>
    Friend Sub ProcDgvOutView()
        If DgvOut.Rows.Count = 0 Then
            DgvOut.Enabled = False
            DgvOut.Visible = False
        Else
            DgvOut.ColumnHeadersHeight = 30
            DgvOut.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DgvOut.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DgvOut.Columns(0).HeaderText = "Дата"
            DgvOut.Columns(1).HeaderText = "№ п."
            DgvOut.Columns(2).HeaderText = "Всего экземпляров"
            DgvOut.Columns(3).HeaderText = "На сумму"
            DgvOut.Columns(0).Width = 200
            DgvOut.Columns(1).Width = 200
            DgvOut.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DgvOut.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Column 0 holds the id used only to sort the totals, so it is hidden. Only the label and the
    ''' text summary are shown.
    ''' </summary>
    Friend Sub ProcDgvItgView()
        If DgvItg.Rows.Count = 0 Then
            DgvItg.Enabled = False
            DgvItg.Visible = False
        Else
            DgvItg.ColumnHeadersHeight = 30
            DgvItg.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
            DgvItg.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
            DgvItg.Columns(0).Visible = False
            DgvItg.Columns(1).HeaderText = "Движение библиотечного фонда учебников"
            DgvItg.Columns(2).HeaderText = "Всего экземпляров, на сумму"
            DgvItg.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DgvItg.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    ''' <summary>
    ''' Under Mono a grid on a tab page not yet shown makes its bound columns again when the page is
    ''' first shown, so the titles are set again whenever a binding completes.
    ''' </summary>
    Private Sub DgvOutItg_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DgvOut.DataBindingComplete, DgvItg.DataBindingComplete
        ' DgvIn is not routed here. Its layout comes from the calls in Shown and Resize.
        If sender Is DgvOut Then ProcDgvOutView() Else ProcDgvItgView()
    End Sub
    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        ' The worksheets are cleared before closing. FormClosed then re-enables the menu item and
        ' disposes the form.
        RGrid.Reset()
        Me.Close()
    End Sub
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        ' Both close buttons share one path through BttESC_Click.
        BttESC.PerformClick()
    End Sub
    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        ' Raises the button's panel above overlapping controls while the pointer is on it.
        PanBttClose.BringToFront()
    End Sub
    Private Sub FormKSU_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        If LogEnabled Then
            Using LogFileWr As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWr.WriteLine(TimeString & "  FormKSU unLoad - Ok.")
            End Using
        End If
        ' Undoes the disable from Load, so the menu can open the form again only after this one
        ' has closed.
        FormGeneral.mnuKSU.Enabled = True
        Me.Dispose()
        GC.Collect()
    End Sub
    Private Sub FormKSU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window starts in normal state, so the first BttWinState click maximizes it.
        Me.MinMax = False
        If LogEnabled Then
            Using LogFileWr As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWr.WriteLine("" & vbNewLine & TimeString & "  FormKSU Load - Ok.")
            End Using
        End If

        ' Disabling the menu item keeps a second copy of the form from being opened through it
        ' while this one is open.
        FormGeneral.mnuKSU.Enabled = False

        ' Add and show default empty worksheet.
        RGrid.AddWorksheet(RGrid.CreateWorksheet())
        ' The control starts with one sheet, so two more give the three sheets named below.
        RGrid.AddWorksheet(RGrid.CreateWorksheet())
        RGrid.Worksheets(0).Name = "Поступление"
        RGrid.Worksheets(1).Name = "Выбытие"
        RGrid.Worksheets(2).Name = "Итоги учета"


        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^         1
        '1. ПОДГОТОВИМ ДАННЫЕ О ПОСТУПЛЕНИИ УЧЕБНИКОВ В БИБЛИОТЕКУ
        Dim DbComInG As OleDbCommand = New OleDbCommand("SELECT [SchoolBook].[kuplen],[SchoolBook].[id],[SchoolBook].[registration],[SchoolBook].[kolvo],[SchoolBook].[summ] " & _
                                "FROM [SchoolBook] WHERE [SchoolBook].[obmen] = FALSE ORDER BY [SchoolBook].[kuplen]", LclConStr)
        ' Only rows with obmen false are taken. They are sorted by the kuplen date, so Shown can
        ' read the earliest year from the first row and the latest from the last row.
        Dim DbDtAdptrG As OleDbDataAdapter = New OleDbDataAdapter(DbComInG)
        ' The table exists before Fill, so Shown still has a table to bind if the query fails
        ' here.
        Me.DtIn = New DataTable

        Try
            ' Fill opens the connection itself when it is closed and closes it again afterwards.
            ' An exception can leave it open, which is why the handler below checks the state.
            DbDtAdptrG.Fill(Me.DtIn)
        Catch ExIn As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            ' The exception text is cut to 150 characters for the message box and to 250 for the
            ' log line.
            MsgBox("Не удалось получить данные о поступлении учебников в фонд. Попробуйте перезапустить форму КСУ." & vbNewLine & Strings.Left(ExIn.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using LogFileWr As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWr.WriteLine(TimeString & "  Не удалось получить данные о поступлении учебников в фонд." & vbNewLine & Strings.Left(ExIn.ToString, 250))
                End Using
            End If
        End Try
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^         2
        '2. ПОДГОТОВИМ ДАННЫЕ О ВЫБЫТИИ УЧЕБНИКОВ ИЗ БИБЛИОТЕКИ
        Dim DbComOutG As OleDbCommand = New OleDbCommand("SELECT [Spisanie].[trashdate],[Spisanie].[id],[Spisanie].[kolvo],[Spisanie].[summ] " & _
                                "FROM [Spisanie]" & _
                                "ORDER BY [Spisanie].[trashdate]", LclConStr)
        ' Every write-off row is read, sorted by trashdate. As with DtIn, the first and last rows
        ' give the year range used in Shown.
        Dim DbDtAdptrOutG As OleDbDataAdapter = New OleDbDataAdapter(DbComOutG)
        Me.DtOut = New DataTable

        Try
            DbDtAdptrOutG.Fill(Me.DtOut)
        Catch ExOut As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            MsgBox("Не удалось получить данные о выбытии учебников из фонда. Попробуйте перезапустить форму КСУ." & vbNewLine & Strings.Left(ExOut.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using LogFileWr As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogFileWr.WriteLine(TimeString & "  Не удалось получить данные о выбытии учебников из фонда." & vbNewLine & Strings.Left(ExOut.ToString, 250))
                End Using
            End If
            ' Leaving here skips nothing further in Load, but it ends the handler on the write-off
            ' error path. DtOut stays whatever Fill managed to load.
            Exit Sub
        End Try
    End Sub
    Private Sub FormKSU_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDoubleClick
        ' Double-clicking the form body toggles maximize exactly like the button.
        BttWinState.PerformClick()
    End Sub
    Private Sub FormKSU_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Passes &HA1 (a non-client left-button press) with hit-test code 2 (the caption) to the
        ' form's own WndProc. The borderless form then starts a window drag from any point of its
        ' body.
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        ' Releases the mouse capture the press left on the form, so further moves go to the drag
        ' rather than to this handler.
        Me.Capture = False
    End Sub
    Private Sub FormKSU_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Reapplies DgvIn's layout only while MinMax is set, then clears the flag. A Resize while
        ' maximized therefore makes the next BttWinState click maximize again.
        If Me.MinMax Then
            ProcDgvInView()
            Me.MinMax = False
        End If
    End Sub
    Private Sub FormKSU_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Running totals: Sm2plA and Sm2plVyb count copies received and written off, SmIn and
        ' SmOut sum their money, and Sm2pl and Sm3 carry the copy and money balance from year to
        ' year.
        Dim Sm2plA As Integer = 0
        Dim Sm2minA As Integer = 0
        Dim Sm3A As Integer = 0
        Dim Sm2plVyb As Integer = 0
        Dim Sm2minVyb As Integer = 0
        Dim Sm2pl As Integer = 0
        Dim Sm2plD As Decimal = 0.0
        Dim Sm2min As Decimal = 0.0
        Dim Sm2minD As Decimal = 0.0
        Dim Sm3 As Decimal = 0.0
        Dim SmIn As Decimal = 0.0
        Dim SmOut As Decimal = 0.0
        Dim RowsArray() As DataRow
        Dim RowsA As DataRow
        Dim i As Integer
        Dim a As Integer
        Dim b As Integer
        Dim b1 As Integer
        Dim c As Integer
        Dim c1 As Integer
        Dim d As Integer
        Dim d1 As Integer

        Dim dta As DataTable


        '3. ПОДГОТОВИМ ДАННЫЕ ВО ВКЛАДКУ = ИТОГИ УЧЕТА ФОНДА УЧЕБНИКОВ
        '3.1. УКАЖЕМ ИСТОЧНИКИ ДАННЫХ ДЛЯ ТАБЛИЦЫ ПОСТУПЛЕНИЯ УЧЕБНИКОВ В ФОНД
        DgvIn.DataSource = Me.DtIn
        '3.2. УКАЖЕМ ИСТОЧНИКИ ДАННЫХ ДЛЯ ТАБЛИЦЫ ВЫБЫТИЯ УЧЕБНИКОВ ИЗ ФОНДА
        DgvOut.DataSource = Me.DtOut

        ' Styling runs after binding because the column objects exist only once DataSource is set.
        ProcDgvInView()
        ProcDgvOutView()

        ' Overwrites column 1 (the database id) with running numbers 1..n, so "№ п." shows the
        ' position in date order. It also totals copies (column 3) and money (column 4) over all
        ' received rows.
        For i = 0 To DgvIn.RowCount - 1
            DgvIn.Rows(i).Cells(1).Value = i + 1

            Sm2plA = Sm2plA + DgvIn.Rows(i).Cells(3).Value
            SmIn = SmIn + DgvIn.Rows(i).Cells(4).Value
        Next
        ' Same numbering and totals for write-offs, with count in column 2 and sum in column 3.
        For i = 0 To DgvOut.RowCount - 1
            DgvOut.Rows(i).Cells(1).Value = i + 1

            Sm2plVyb = Sm2plVyb + DgvOut.Rows(i).Cells(2).Value
            SmOut = SmOut + DgvOut.Rows(i).Cells(3).Value
        Next

        ' Each date cell must convert to Date. Because of ORDER BY, row 0 gives the first year and
        ' the last row gives the last year.
        If DgvIn.Rows.Count > 0 Then
            a = Convert.ToInt32(Year(CType(DgvIn.Rows(0).Cells(0).Value, Date))) 'НАЧАЛЬНЫЙ ГОД В ОБЪЕКТЕ ДАННЫХ ПОСТУПЛЕНИЯ УЧЕБНИКОВ В ФОНД
            b1 = Convert.ToInt32(Year(CType(DgvIn.Rows(DgvIn.Rows.Count - 1).Cells(0).Value, Date))) 'КОНЕЧНЫЙ ГОД В ОБЪЕКТЕ ДАННЫХ ПОСТУПЛЕНИЯ УЧЕБНИКОВ В ФОНД
        Else
            ' With no rows the current year stands in for both ends, so the year loop below still
            ' runs once and produces a row of zeros.
            a = Year(Today)
            b1 = Year(Today)
        End If
        If DgvOut.Rows.Count > 0 Then
            c = Convert.ToInt32(Year(CType(DgvOut.Rows(0).Cells(0).Value, Date))) 'НАЧАЛЬНЫЙ ГОД В ОБЪЕКТЕ ДАННЫХ ВЫБЫТИЯ УЧЕБНИКОВ ИЗ ФОНДА
            c1 = Convert.ToInt32(Year(CType(DgvOut.Rows(DgvOut.Rows.Count - 1).Cells(0).Value, Date))) 'КОНЕЧНЫЙ ГОД В ОБЪЕКТЕ ДАННЫХ ВЫБЫТИЯ УЧЕБНИКОВ ИЗ ФОНДА
        Else
            c = Year(Today)
            c1 = Year(Today)
        End If

        ' d is the earliest year in either table, and the loop below stops there.
        If a <= c Then d = a Else d = c                                                   'ОПРЕДЕЛИМСЯ С НАЧАЛЬНЫМ ГОДОМ ЗАПОЛНЕНИЯ СВОДНОЙ ТАБЛИЦЫ ИТОГОВ УЧЕТА ФОНДА УЧЕБНИКОВ
        ' d1 is the latest year in either table, and the loop starts there. Since each table is
        ' sorted, a is no later than b1, so d never exceeds d1 and the loop runs at least once.
        If b1 >= c1 Then d1 = b1 Else d1 = c1                                             'ОПРЕДЕЛИМСЯ С КОНЕЧНЫМ годом ЗАПОЛНЕНИЯ СВОДНОЙ ТАБЛИЦЫ ИТОГОВ УЧЕТА ФОНДА УЧЕБНИКОВ

        ' id is numeric so the grid can sort the rows by creation order. move and summ are plain
        ' text, already formatted for display.
        dta = New DataTable("DtItg")
        dta.Columns.Add("id", GetType(Integer))
        dta.Columns.Add("move", GetType(String))
        dta.Columns.Add("summ", GetType(String))

        ' The closing balance is everything received minus everything written off. Each pass of
        ' the loop then steps it back one year.
        Sm2pl = Sm2plA - Sm2plVyb
        Sm3 = SmIn - SmOut                                                               'опишем заполнение сводной таблицы итогов учета фонда учебников
        ' i numbers the rows in the order they are created, and the descending sort on it later
        ' reverses that order for display.
        i = 0
        ReDim RowsArray(DgvIn.Rows.Count)                                                ' объявим массив строк, передающих свойства типизированных ячеек, создаваемых в таблице по мере счета
        ' Row 0 is the balance at the end of the latest year, which is shown last after sorting.
        RowsA = dta.NewRow()
        RowsA("id") = i
        RowsA("move") = "Состоит на " & d1 & " год"
        RowsA("summ") = Sm2pl & " экземпляров,   на сумму " & Math.Round(Sm3, 2)
        dta.Rows.Add(RowsA)

        ' The totals are reused as per-year accumulators, so they are zeroed before the first
        ' year.
        i = i + 1
        Sm2plA = 0
        Sm2plVyb = 0
        SmIn = 0
        SmOut = 0
        ' Walks back from d1 to d. Example: 10 copies received in 2020, 5 received and 3 written
        ' off in 2021, so d=2020 and d1=2021. The start balance is 15-3=12. For 2021 it becomes
        ' 12-5+3=10, labelled as the balance for 2020. For 2020 it becomes 10-10+0=0, labelled as
        ' the balance for 2019.
        Do While d1 >= d                                                                 'Сюда параметры ограничивающие цикл заполнения строк ИТОГов...
            ' Every received row is scanned each year, and only rows dated in year d1 are added.
            ' Money is rounded to two places per row before it is added.
            For b = 0 To DgvIn.Rows.Count - 1
                If Year(CType(DgvIn.Rows(b).Cells(0).Value, Date)) = d1 Then
                    Sm2plA = Sm2plA + DgvIn.Rows(b).Cells(3).Value
                    SmIn = SmIn + Math.Round(Convert.ToDecimal(DgvIn.Rows(b).Cells(4).Value), 2)
                End If
            Next
            ' Same scan over write-offs for year d1. The loop variable c is reused here because
            ' the first-year value is no longer needed.
            For c = 0 To DgvOut.Rows.Count - 1
                If Year(CType(DgvOut.Rows(c).Cells(0).Value, Date)) = d1 Then
                    Sm2plVyb = Sm2plVyb + DgvOut.Rows(c).Cells(2).Value
                    SmOut = SmOut + Math.Round(Convert.ToDecimal(DgvOut.Rows(c).Cells(3).Value), 2)
                End If
            Next


            ' Taking away this year's receipts and adding back this year's write-offs gives the
            ' balance as it stood before year d1.
            Sm2pl = Sm2pl - Sm2plA + Sm2plVyb
            Sm3 = Sm3 - SmIn + SmOut

            ' Four rows per year, in the order write-off, receipt, blank, previous balance. After
            ' the descending sort they read as balance, blank, receipts, write-offs, moving
            ' forward in time.
            RowsA = dta.NewRow()
            RowsA("id") = i
            RowsA("move") = "Выбыло за " & d1 & " год"
            RowsA("summ") = Sm2plVyb & " экземпляров,   на сумму " & Math.Round(SmOut, 2) & " руб."
            dta.Rows.Add(RowsA)
            i = i + 1

            RowsA = dta.NewRow()
            RowsA("id") = i
            RowsA("move") = "Поступило за " & d1 & " год"
            RowsA("summ") = Sm2plA & " экземпляров,   на сумму " & Math.Round(SmIn, 2) & " руб."
            dta.Rows.Add(RowsA)
            i = i + 1

            ' The blank row separates years. The export recognises it by its empty move text and
            ' merges it into a short spacer row.
            RowsA = dta.NewRow()
            RowsA("id") = i
            RowsA("move") = ""
            RowsA("summ") = ""
            dta.Rows.Add(RowsA)
            i = i + 1

            ' The label uses d1 - 1 because the balance now excludes everything from year d1.
            RowsA = dta.NewRow()
            RowsA("id") = i
            RowsA("move") = "Состоит на " & d1 - 1 & " год"
            RowsA("summ") = Sm2pl & " экземпляров,   на сумму " & Math.Round(Sm3, 2) & " руб."
            dta.Rows.Add(RowsA)
            i = i + 1

            Sm2plA = 0
            Sm2plVyb = 0
            SmIn = 0
            SmOut = 0
            ' Steps back one year. The loop ends after year d has been processed.
            d1 = d1 - 1
        Loop

        DgvItg.DataSource = dta
        ' SortOrder
        DgvItg.Sort(DgvItg.Columns(0), System.ComponentModel.ListSortDirection.Descending)
        ' Called after binding and sorting, when the columns exist. The DataBindingComplete
        ' handler reapplies it if the columns are rebuilt.
        ProcDgvItgView()
    End Sub
    Private Sub TabContrl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabContrl.SelectedIndexChanged

        ' The title label follows the tab and is also used as the print form's header text.
        If TabContrl.SelectedIndex = 0 Then LblNameForm.Text = "Книга суммарного учета библиотечного фонда: Поступление"
        If TabContrl.SelectedIndex = 1 Then LblNameForm.Text = "Книга суммарного учета библиотечного фонда: Выбытие"
        If TabContrl.SelectedIndex = 2 Then LblNameForm.Text = "Книга суммарного учета библиотечного фонда: Итоги"
        If TabContrl.SelectedIndex = 3 Then LblNameForm.Text = "Книга суммарного учета библиотечного фонда: Просмотр документации"

    End Sub
    Private Sub TabContrl_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabContrl.Selecting
        ' Reads TabContrl.SelectedIndex rather than e.TabPageIndex. The viewing tab gets the open
        ' button, and every other tab gets the save button.
        If TabContrl.SelectedIndex = 3 Then
            BttFileSave.Enabled = False
            BttFileSave.Visible = False
            BttFileOpen.Visible = True
            BttFileOpen.Enabled = True
        Else
            BttFileSave.Visible = True
            BttFileSave.Enabled = True
            BttFileOpen.Enabled = False
            BttFileOpen.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Load and BttFileSave_Click leave three sheets, an opened workbook as many as its file has,
    ''' so sheets 1 and 2 are reset only where they exist.
    ''' </summary>
    Private Sub BttFileOpen_Click(sender As Object, e As EventArgs) Handles BttFileOpen.Click
        ' Nothing is cleared unless the dialog returns OK.
        If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Sheets are cleared before loading so a failed load does not leave the previous
            ' export showing.
            RGrid.Worksheets(0).Reset()
            If RGrid.Worksheets.Count > 1 Then RGrid.Worksheets(1).Reset()
            If RGrid.Worksheets.Count > 2 Then RGrid.Worksheets(2).Reset()
            Me.ExelFlPthSelected = OpenFileDialog.FileName
            Try
                ' Loads the file as an xlsx workbook, which replaces the control's sheets with
                ' those in the file.
                RGrid.Load(Me.ExelFlPthSelected, IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
            Catch ex As Exception
                ' Only an I/O failure identified by the throwing method's name gets a message. Any
                ' other exception ends the Try without a message.
                If ex.TargetSite.Name = "WinIOError" Then
                    MsgBox("Не удалось открыть данный файл. Возможно он занят другим приложением. Проверьте - не открыт ли выбранный файл в MsExcel.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                End If
                Exit Try
            End Try

            ' The extension is checked after the load attempt, so it only decides between the
            ' format warning and hiding the no-file label.
            If Strings.Right(Me.ExelFlPthSelected, 5) <> ".xlsx" Then
                MsgBox("Вы пытаетесь открыть файл недопустимого формата." & vbNewLine & "Возможно открытие только таблиц MicroSoft Officce Excel не старше 2007 года (формат .xlsx)", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Else
                LblMssgNotFile.Visible = False
            End If
        End If
    End Sub
    Private Sub BttFileSave_Click(sender As Object, e As EventArgs) Handles BttFileSave.Click
        ' Reset clears any opened workbook and leaves the control with one sheet. Adding one gives
        ' the two sheets named below, and the third is added before section 3. The rebuild happens
        ' before the save dialog, so cancelling still leaves this export on the viewing tab.
        RGrid.Reset()
        RGrid.AddWorksheet(RGrid.CreateWorksheet())

        RGrid.Worksheets(0).Name = "Поступление"
        RGrid.Worksheets(1).Name = "Выбытие"
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '1. ЗАПОЛНИМ ВОРКШИТ просмотра КС - поступление учебников.
        Dim df As Integer = RGrid.Worksheets(0).RowCount - (Me.DgvIn.Rows.Count + 6)
        If df < 0 Then RGrid.Worksheets(0).AppendRows(df * -1)
        ' Rows 0 to 2 hold the title and contact lines from the first row of DT_InfoOu, row 3 is
        ' empty, row 4 is the section title, row 5 the column headers, and data starts at row 6.
        RGrid.Worksheets(0).Item(0, 0) = "КНИГА  СУММАРНОГО  УЧЕТА  УЧЕБНИКОВ  " & VariablesKit.DT_InfoOu(0)(0)
        RGrid.Worksheets(0).Item(1, 0) = VariablesKit.DT_InfoOu(0)(4) & ": " & VariablesKit.DT_InfoOu(0)(5) & ".       секретарь тел.: " & VariablesKit.DT_InfoOu(0)(6)
        RGrid.Worksheets(0).Item(2, 0) = "зав.библиотеки: " & VariablesKit.DT_InfoOu(0)(1) & ".       тел.: " & VariablesKit.DT_InfoOu(0)(3) & ",       е-майл: " & VariablesKit.DT_InfoOu(0)(2)
        RGrid.Worksheets(0).Item(3, 0) = ""
        RGrid.Worksheets(0).Item(4, 0) = "Поступление учебников в библиотечный фонд"
        ' These headers follow the grid's column order, so row 6 onward can be copied cell by cell
        ' by index.
        RGrid.Worksheets(0)(5, 0) = "Дата записи"
        RGrid.Worksheets(0)(5, 1) = "№ п."
        RGrid.Worksheets(0)(5, 2) = "Откуда поступили, № сопроводительного документа"
        RGrid.Worksheets(0)(5, 3) = "Экзмп."
        RGrid.Worksheets(0)(5, 4) = "Сумма"

        RGrid.Worksheets(0).Cells(0, 0).Style.Bold = True
        RGrid.Worksheets(0).Cells(4, 0).Style.Bold = True
        RGrid.Worksheets(0).Cells(0, 0).Style.FontName = "Times New Roman"
        RGrid.Worksheets(0).Cells(4, 0).Style.FontName = "Arial"
        RGrid.Worksheets(0).Cells(0, 0).Style.FontSize = 14
        RGrid.Worksheets(0).Cells(4, 0).Style.FontSize = 14
        For i As Integer = 0 To 4
            RGrid.Worksheets(0).Cells(5, i).Style.FontName = "Arial"
            RGrid.Worksheets(0).Cells(5, i).Style.Bold = True
            RGrid.Worksheets(0).Cells(5, i).Style.FontSize = 10
        Next

        ' Widths are set one column at a time, each a span of one column starting at the given
        ' index.
        RGrid.Worksheets(0).SetColumnsWidth(0, 1, 100)
        RGrid.Worksheets(0).SetColumnsWidth(1, 1, 70)
        RGrid.Worksheets(0).SetColumnsWidth(2, 1, 400)
        RGrid.Worksheets(0).SetColumnsWidth(3, 1, 70)
        RGrid.Worksheets(0).SetColumnsWidth(4, 1, 100)

        ' Rows 0 to 4 are each merged across the five data columns, so the title lines span the
        ' table's width.
        For i As Integer = 0 To 4
            RGrid.Worksheets(0).MergeRange(New RangePosition(i, 0, 1, 5))
        Next
        RGrid.Worksheets(0).Cells(0, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(0).Cells(1, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(0).Cells(2, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(0).Cells(4, 0).Style.BackColor = Color.LightGray
        For i As Integer = 0 To 4
            RGrid.Worksheets(0).Cells(5, i).Style.BackColor = Color.Gainsboro
        Next
        ' Alignment runs from the header row to the last row of the sheet, not just to the last
        ' data row.
        For i As Integer = 5 To RGrid.Worksheets(0).RowCount - 1
            RGrid.Worksheets(0).Cells(i, 0).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Center
            RGrid.Worksheets(0).Cells(i, 1).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Center
            RGrid.Worksheets(0).Cells(i, 3).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Right
        Next
        RGrid.Worksheets(0).Cells(5, 4).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Right
        ' The formats are set for every row from 6 to the sheet's end before the values are
        ' written.
        For i As Integer = 6 To RGrid.Worksheets(0).RowCount - 1
            RGrid.Worksheets(0).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.DateTime
            RGrid.Worksheets(0).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(0).Cells(i, 2).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(0).Cells(i, 3).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(0).Cells(i, 4).DataFormat = DataFormat.CellDataFormatFlag.General
        Next

        ' Grid row k goes to sheet row k+6, directly below the header row.
        For i As Integer = 6 To DgvIn.Rows.Count + 5
            RGrid.Worksheets(0).Item(i, 0) = DgvIn.Rows(i - 6).Cells(0).Value
            RGrid.Worksheets(0).Item(i, 1) = DgvIn.Rows(i - 6).Cells(1).Value
            RGrid.Worksheets(0).Item(i, 2) = DgvIn.Rows(i - 6).Cells(2).Value
            RGrid.Worksheets(0).Item(i, 3) = DgvIn.Rows(i - 6).Cells(3).Value
            RGrid.Worksheets(0).Item(i, 4) = DgvIn.Rows(i - 6).Cells(4).Value
        Next

        ' Sets the same formats again over the same rows after the values have been written.
        For i As Integer = 6 To RGrid.Worksheets(0).RowCount - 1
            RGrid.Worksheets(0).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.DateTime
            RGrid.Worksheets(0).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(0).Cells(i, 2).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(0).Cells(i, 3).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(0).Cells(i, 4).DataFormat = DataFormat.CellDataFormatFlag.General
        Next
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '2. ЗАПОЛНИМ ВОРКШИТ просмотра КС  - список выбытия учебников.
        df = RGrid.Worksheets(1).RowCount - (Me.DgvOut.Rows.Count + 6)
        If df < 0 Then RGrid.Worksheets(1).AppendRows(df * -1)
        RGrid.Worksheets(1).Item(0, 0) = "КНИГА  СУММАРНОГО  УЧЕТА  УЧЕБНИКОВ  " & VariablesKit.DT_InfoOu(0)(0)
        RGrid.Worksheets(1).Item(1, 0) = VariablesKit.DT_InfoOu(0)(4) & ": " & VariablesKit.DT_InfoOu(0)(5) & ".       секретарь тел.: " & VariablesKit.DT_InfoOu(0)(6)
        RGrid.Worksheets(1).Item(2, 0) = "зав.библиотеки: " & VariablesKit.DT_InfoOu(0)(1) & ".       тел.: " & VariablesKit.DT_InfoOu(0)(3) & ",       е-майл: " & VariablesKit.DT_InfoOu(0)(2)
        RGrid.Worksheets(1).Item(3, 0) = ""
        RGrid.Worksheets(1).Item(4, 0) = "Выбытие из фонда учебников"
        RGrid.Worksheets(1)(5, 0) = "Дата записи"
        RGrid.Worksheets(1)(5, 1) = "№ записи"
        RGrid.Worksheets(1)(5, 2) = "Всего экземпляров"
        RGrid.Worksheets(1)(5, 3) = "Сумма"

        RGrid.Worksheets(1).Cells(0, 0).Style.Bold = True
        RGrid.Worksheets(1).Cells(4, 0).Style.Bold = True
        RGrid.Worksheets(1).Cells(0, 0).Style.FontName = "Times New Roman"
        RGrid.Worksheets(1).Cells(4, 0).Style.FontName = "Arial"
        RGrid.Worksheets(1).Cells(0, 0).Style.FontSize = 14
        RGrid.Worksheets(1).Cells(4, 0).Style.FontSize = 14
        For i As Integer = 0 To 3
            RGrid.Worksheets(1).Cells(5, i).Style.FontName = "Arial"
            RGrid.Worksheets(1).Cells(5, i).Style.Bold = True
            RGrid.Worksheets(1).Cells(5, i).Style.FontSize = 10
        Next

        RGrid.Worksheets(1).SetColumnsWidth(0, 1, 185)
        RGrid.Worksheets(1).SetColumnsWidth(1, 1, 185)
        RGrid.Worksheets(1).SetColumnsWidth(2, 1, 185)
        RGrid.Worksheets(1).SetColumnsWidth(3, 1, 185)

        ' The write-off table has four columns, so rows 0 to 4 are merged across four.
        For i As Integer = 0 To 4
            RGrid.Worksheets(1).MergeRange(New RangePosition(i, 0, 1, 4))
        Next
        RGrid.Worksheets(1).Cells(0, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(1).Cells(1, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(1).Cells(2, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(1).Cells(4, 0).Style.BackColor = Color.LightGray
        For i As Integer = 0 To 3
            RGrid.Worksheets(1).Cells(5, i).Style.BackColor = Color.Gainsboro
        Next
        For i As Integer = 5 To RGrid.Worksheets(1).RowCount - 1
            RGrid.Worksheets(1).Cells(i, 0).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Center
            RGrid.Worksheets(1).Cells(i, 1).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Center
            RGrid.Worksheets(1).Cells(i, 2).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Right
            RGrid.Worksheets(1).Cells(i, 3).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Right
        Next
        ' Column 1 takes the running number as text, and column 3 shows the sum in the currency
        ' format.
        For i As Integer = 6 To RGrid.Worksheets(1).RowCount - 1
            RGrid.Worksheets(1).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.DateTime
            RGrid.Worksheets(1).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(1).Cells(i, 2).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(1).Cells(i, 3).DataFormat = DataFormat.CellDataFormatFlag.Currency
        Next

        ' Copies all four DgvOut columns, from grid row 0 to sheet row 6 onward.
        For i As Integer = 6 To DgvOut.Rows.Count + 5
            RGrid.Worksheets(1).Item(i, 0) = DgvOut.Rows(i - 6).Cells(0).Value
            RGrid.Worksheets(1).Item(i, 1) = DgvOut.Rows(i - 6).Cells(1).Value
            RGrid.Worksheets(1).Item(i, 2) = DgvOut.Rows(i - 6).Cells(2).Value
            RGrid.Worksheets(1).Item(i, 3) = DgvOut.Rows(i - 6).Cells(3).Value
        Next


        For i As Integer = 6 To RGrid.Worksheets(1).RowCount - 1
            RGrid.Worksheets(1).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.DateTime
            RGrid.Worksheets(1).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(1).Cells(i, 2).DataFormat = DataFormat.CellDataFormatFlag.General
            RGrid.Worksheets(1).Cells(i, 3).DataFormat = DataFormat.CellDataFormatFlag.Currency
        Next
        '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^
        '3. ЗАПОЛНИМ ВОРКШИТ просмотра КС - итоги учета фонда учебников.
        RGrid.AddWorksheet(RGrid.CreateWorksheet())
        RGrid.Worksheets(2).Name = "Итоги учета"

        ' The totals sheet is sized the same way, from DgvItg's row count.
        df = RGrid.Worksheets(2).RowCount - (Me.DgvItg.Rows.Count + 6)
        If df < 0 Then RGrid.Worksheets(2).AppendRows(df * -1)
        RGrid.Worksheets(2).Item(0, 0) = "КНИГА  СУММАРНОГО  УЧЕТА  УЧЕБНИКОВ  " & VariablesKit.DT_InfoOu(0)(0)
        RGrid.Worksheets(2).Item(1, 0) = VariablesKit.DT_InfoOu(0)(4) & ": " & VariablesKit.DT_InfoOu(0)(5) & ".       секретарь тел.: " & VariablesKit.DT_InfoOu(0)(6)
        RGrid.Worksheets(2).Item(2, 0) = "зав.библиотеки: " & VariablesKit.DT_InfoOu(0)(1) & ".       тел.: " & VariablesKit.DT_InfoOu(0)(3) & ",       е-майл: " & VariablesKit.DT_InfoOu(0)(2)
        RGrid.Worksheets(2).Item(3, 0) = ""
        RGrid.Worksheets(2).Item(4, 0) = "Итоги учета фонда учебников"
        RGrid.Worksheets(2)(5, 0) = "Движение библиотечного фонда учебников"
        RGrid.Worksheets(2)(5, 1) = "Всего экземпляров на сумму"

        RGrid.Worksheets(2).Cells(0, 0).Style.Bold = True
        RGrid.Worksheets(2).Cells(4, 0).Style.Bold = True
        RGrid.Worksheets(2).Cells(0, 0).Style.FontName = "Times New Roman"
        RGrid.Worksheets(2).Cells(4, 0).Style.FontName = "Arial"
        RGrid.Worksheets(2).Cells(0, 0).Style.FontSize = 14
        RGrid.Worksheets(2).Cells(4, 0).Style.FontSize = 14
        For i As Integer = 0 To 1
            RGrid.Worksheets(2).Cells(5, i).Style.FontName = "Arial"
            RGrid.Worksheets(2).Cells(5, i).Style.Bold = True
            RGrid.Worksheets(2).Cells(5, i).Style.FontSize = 10
        Next

        RGrid.Worksheets(2).SetColumnsWidth(0, 1, 370)
        RGrid.Worksheets(2).SetColumnsWidth(1, 1, 370)

        ' Rows 0 to 4 are merged across the two columns of the totals table.
        For i As Integer = 0 To 4
            RGrid.Worksheets(2).MergeRange(New RangePosition(i, 0, 1, 2))
        Next
        RGrid.Worksheets(2).Cells(0, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(2).Cells(1, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(2).Cells(2, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(2).Cells(4, 0).Style.BackColor = Color.LightGray
        RGrid.Worksheets(2).Cells(5, 0).Style.BackColor = Color.Gainsboro
        RGrid.Worksheets(2).Cells(5, 1).Style.BackColor = Color.Gainsboro
        For i As Integer = 5 To RGrid.Worksheets(2).RowCount - 1
            RGrid.Worksheets(2).Cells(i, 0).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Left
            RGrid.Worksheets(2).Cells(i, 1).Style.HAlign = unvell.ReoGrid.ReoGridHorAlign.Left
        Next

        ' Both columns are text, because each value is a label or a preformatted summary.
        For i As Integer = 6 To RGrid.Worksheets(2).RowCount - 1
            RGrid.Worksheets(2).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(2).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.Text
        Next

        ' Grid columns 1 and 2 are copied, leaving out the hidden id column. The rows come in the
        ' grid's sorted order.
        For i As Integer = 6 To DgvItg.Rows.Count + 5
            RGrid.Worksheets(2).Item(i, 0) = DgvItg.Rows(i - 6).Cells(1).Value
            RGrid.Worksheets(2).Item(i, 1) = DgvItg.Rows(i - 6).Cells(2).Value

            ' The blank rows created between years in Shown are merged across and shrunk to height
            ' 12 as spacers.
            If DgvItg.Rows(i - 6).Cells(1).Value = "" Then
                RGrid.Worksheets(2).MergeRange(New RangePosition(i, 0, 1, 2))
                RGrid.Worksheets(2).SetRowsHeight(i, 1, 12)
            End If
        Next

        For i As Integer = 6 To RGrid.Worksheets(2).RowCount - 1
            RGrid.Worksheets(2).Cells(i, 0).DataFormat = DataFormat.CellDataFormatFlag.Text
            RGrid.Worksheets(2).Cells(i, 1).DataFormat = DataFormat.CellDataFormatFlag.Text
        Next

        ' The workbook is fully rebuilt before this dialog appears, so cancelling saves nothing
        ' but keeps the rebuilt sheets.
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ExelFlPthSaved = SaveFileDialog.FileName
            RGrid.Save(Me.ExelFlPthSaved, IO.FileFormat.Excel2007, System.Text.Encoding.UTF8)
        End If
    End Sub
    Private Sub DgvIn_MouseEnter(sender As Object, e As EventArgs) Handles DgvIn.MouseEnter
        ' Focus on hover lets the mouse wheel scroll the grid under the pointer without a click.
        DgvIn.Focus()
    End Sub
    Private Sub DgvOut_MouseEnter(sender As Object, e As EventArgs) Handles DgvOut.MouseEnter
        DgvOut.Focus()
    End Sub
    Private Sub DgvItg_MouseEnter(sender As Object, e As EventArgs) Handles DgvItg.MouseEnter
        DgvItg.Focus()
    End Sub
    Private Sub RGrid_MouseEnter(sender As Object, e As EventArgs) Handles RGrid.MouseEnter
        RGrid.Focus()
    End Sub
    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        ' MinMax is set after WindowState changes, so the Resize raised by maximizing still sees
        ' it as False.
        If Not Me.MinMax Then
            Me.WindowState = FormWindowState.Maximized
            Me.MinMax = True
        Else
            Me.WindowState = FormWindowState.Normal
            Me.MinMax = False
        End If
    End Sub
    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' The button text shows a different glyph while hovered, and MouseLeave restores it.
        BttWinState.Text = "| |"
    End Sub
    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub
    Private Sub BttPrint_Click(sender As Object, e As EventArgs) Handles BttPrint.Click
        Dim s As Integer
        Dim DoCount As Integer

        ' FormXPrintOpen is a shared flag that refuses a second print request while the print form
        ' is open.
        If FormXPrintOpen Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbNewLine & _
                   "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        ElseIf Me.DgvItg.Rows.Count = 0 Then
            MsgBox("Сводная таблица учебников пуста.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        Else
            ' FormKsuPrint marks this form as the print form's caller, and this form is disabled
            ' while printing.
            FormKsuPrint = True
            Me.Enabled = False
            ' Show comes first so the print form loads before its grid and list are filled here.
            ' It stays hidden until filling ends; its Load reads PaperAlbum.
            PaperAlbum = False
            FormX_Print.Show()
            FormX_Print.Visible = False

            ' The header and footer reuse the tab title set in TabContrl_SelectedIndexChanged,
            ' plus the library name and today's date.
            FormX_Print.LblFormHeader.Text = Me.LblNameForm.Text
            FormX_Print.TxBoxColontitul.Text = Me.LblNameForm.Text + ".  Библиотека  " & VariablesKit.DT_InfoOu(0)(0) & vbNewLine & _
                                                  "  Состояние на " & Date.Today()

            ' The print grid is unbound, so columns and rows are added by hand below.
            FormX_Print.DGV_Print.DataSource = Nothing

            ' Only tabs 0 to 2 fill the grid. On tab 3 no branch runs, and the print form shows
            ' just its header and footer text.
            If TabContrl.SelectedIndex = 0 Then
                FormX_Print.DGV_Print.Columns.Add(0, "data")
                FormX_Print.DGV_Print.Columns.Add(1, "numrow")
                FormX_Print.DGV_Print.Columns.Add(2, "doks")
                FormX_Print.DGV_Print.Columns.Add(3, "kolvo")
                FormX_Print.DGV_Print.Columns.Add(4, "sum")

                For s = 0 To DgvIn.RowCount - 1
                    ' The date cell is converted to text and any "0-00-00" in it is replaced with
                    ' nothing. The other cells are copied as they are.
                    FormX_Print.DGV_Print.Rows.Add(Replace(CType(DgvIn.Rows(s).Cells(0).Value, String), "0-00-00", ""), DgvIn.Rows(s).Cells(1).Value, DgvIn.Rows(s).Cells(2).Value, DgvIn.Rows(s).Cells(3).Value, DgvIn.Rows(s).Cells(4).Value)
                Next
                ' FmtPrepare gets one code per column for the print form. The codes match the
                ' alignments set here: 1 left, 2 center, 3 right.
                ReDim FmtPrepare(4)
                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                FormX_Print.DGV_Print.Columns(0).Width = 80
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Дата"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(0) = 2
                FormX_Print.DGV_Print.Columns(1).Width = 50
                FormX_Print.DGV_Print.Columns(1).HeaderText = "№ п."
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                FmtPrepare(1) = 3
                FormX_Print.DGV_Print.Columns(2).Width = 400
                FormX_Print.DGV_Print.Columns(2).HeaderText = "Откуда поступили и данные сопроводительного документа"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(2) = 1
                FormX_Print.DGV_Print.Columns(3).Width = 80
                FormX_Print.DGV_Print.Columns(3).HeaderText = "Всего экземпляров"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(3) = 2
                FormX_Print.DGV_Print.Columns(4).Width = 90
                FormX_Print.DGV_Print.Columns(4).HeaderText = "На сумму"
                FormX_Print.DGV_Print.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                FmtPrepare(4) = 3
                ' The codes go into ListBoxColsIndex in column order, one item per array element.
                For DoCount = 0 To (FmtPrepare.Count - 1)
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(DoCount))
                Next

            ElseIf TabContrl.SelectedIndex = 1 Then
                ' The write-off view prints four columns in the same order as DgvOut.
                FormX_Print.DGV_Print.Columns.Add(0, "data")
                FormX_Print.DGV_Print.Columns.Add(1, "numrow")
                FormX_Print.DGV_Print.Columns.Add(2, "kolvo")
                FormX_Print.DGV_Print.Columns.Add(3, "sum")

                For s = 0 To DgvOut.RowCount - 1
                    FormX_Print.DGV_Print.Rows.Add(Replace(CType(DgvOut.Rows(s).Cells(0).Value, String), "0-00-00", ""), DgvOut.Rows(s).Cells(1).Value, DgvOut.Rows(s).Cells(2).Value, DgvOut.Rows(s).Cells(3).Value)
                Next
                ' ReDim FmtPrepare(4) gives five elements, and the loop below adds all of them to
                ' the list box.
                ReDim FmtPrepare(4)
                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                FormX_Print.DGV_Print.Columns(0).Width = 200
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Дата"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(0) = 2
                FormX_Print.DGV_Print.Columns(1).Width = 150
                FormX_Print.DGV_Print.Columns(1).HeaderText = "№ п."
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                FmtPrepare(1) = 3
                FormX_Print.DGV_Print.Columns(2).Width = 150
                FormX_Print.DGV_Print.Columns(2).HeaderText = "Всего экземпляров"
                FormX_Print.DGV_Print.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                FmtPrepare(2) = 2
                FormX_Print.DGV_Print.Columns(3).Width = 200
                FormX_Print.DGV_Print.Columns(3).HeaderText = "На сумму"
                FormX_Print.DGV_Print.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                FmtPrepare(3) = 3
                For DoCount = 0 To (FmtPrepare.Count - 1)
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(DoCount))
                Next

            ElseIf TabContrl.SelectedIndex = 2 Then
                ' The totals print leaves out the hidden id column and copies the rows in DgvItg's
                ' sorted order.
                FormX_Print.DGV_Print.Columns.Add(0, "dvighenie")
                FormX_Print.DGV_Print.Columns.Add(1, "sumkolvo")

                For s = 0 To DgvItg.RowCount - 1
                    FormX_Print.DGV_Print.Rows.Add(DgvItg.Rows(s).Cells(1).Value, DgvItg.Rows(s).Cells(2).Value)
                Next
                ' Two columns, both left-aligned text, so both codes are 1.
                ReDim FmtPrepare(1)
                FormX_Print.DGV_Print.ColumnHeadersHeight = 35
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.BackColor = Color.WhiteSmoke
                FormX_Print.DGV_Print.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

                FormX_Print.DGV_Print.Columns(0).Width = 350
                FormX_Print.DGV_Print.Columns(0).HeaderText = "Движение библиотечного фонда учебников"
                FormX_Print.DGV_Print.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(0) = 1
                FormX_Print.DGV_Print.Columns(1).Width = 350
                FormX_Print.DGV_Print.Columns(1).HeaderText = "Всего экземпляров, на сумму"
                FormX_Print.DGV_Print.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                FmtPrepare(1) = 1
                For DoCount = 0 To (FmtPrepare.Count - 1)
                    FormX_Print.ListBoxColsIndex.Items.Add(FmtPrepare(DoCount))
                Next

            End If


            ' The print form appears only now, after its grid and list are filled, and is brought
            ' to the front.
            FormX_Print.Visible = True
            FormX_Print.Activate()
        End If

    End Sub
End Class
