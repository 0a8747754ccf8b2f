Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

#Region "VariablesBlock"
#End Region

    Private Sub DGVBiblioCardExt()
#Region "DGV_BiblioCard Visual"
        ' With no current row the grid is treated as empty, and the column layout below is
        ' skipped.
        If DGV_BiblioCard.CurrentRow Is Nothing Then
            Exit Sub
        End If
        DGV_BiblioCard.ColumnHeadersHeight = 30
        DGV_BiblioCard.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_BiblioCard.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' This layout expects at least eight columns in a fixed order. The first two are hidden.
        DGV_BiblioCard.Columns(0).Visible = False
        DGV_BiblioCard.Columns(1).Visible = False
        DGV_BiblioCard.Columns(2).HeaderText = "Учреждение"
        DGV_BiblioCard.Columns(3).HeaderText = "Телефон"
        DGV_BiblioCard.Columns(4).HeaderText = "Е-майл ОУ"
        DGV_BiblioCard.Columns(5).HeaderText = "Зав.библиотеки"
        DGV_BiblioCard.Columns(6).HeaderText = "Телефон"
        DGV_BiblioCard.Columns(7).HeaderText = "Е-майл"
        DGV_BiblioCard.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_BiblioCard.Columns(3).Width = 110
        DGV_BiblioCard.Columns(4).Width = 150
        DGV_BiblioCard.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DGV_BiblioCard.Columns(6).Width = 110
        DGV_BiblioCard.Columns(7).Width = 150
#End Region
    End Sub

    Private Sub DGVOneOuParallelExt()
#Region "DGV_OneOuParallel Visual"
        DGV_OneOuParallel.ColumnHeadersHeight = 30
        DGV_OneOuParallel.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_OneOuParallel.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' This layout expects at least five columns in the order parallel, subject, available,
        ' needed, update.
        DGV_OneOuParallel.Columns(0).HeaderText = "Параллель"
        DGV_OneOuParallel.Columns(1).HeaderText = "Предмет"
        DGV_OneOuParallel.Columns(2).HeaderText = "Наличие"
        DGV_OneOuParallel.Columns(3).HeaderText = "Необходимо"
        DGV_OneOuParallel.Columns(4).HeaderText = "Обновление"
        DGV_OneOuParallel.Columns(0).Width = 100
        DGV_OneOuParallel.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_OneOuParallel.Columns(2).Width = 100
        DGV_OneOuParallel.Columns(3).Width = 100
        DGV_OneOuParallel.Columns(4).Width = 100
#End Region
    End Sub

    Private Sub DGVAllOuParallelExt()
#Region "DGV_AllOuParallel Visual"
        DGV_AllOuParallel.ColumnHeadersHeight = 30
        DGV_AllOuParallel.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_AllOuParallel.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        ' Same five-column layout as the single-school parallel grid.
        DGV_AllOuParallel.Columns(0).HeaderText = "Параллель"
        DGV_AllOuParallel.Columns(1).HeaderText = "Предмет"
        DGV_AllOuParallel.Columns(2).HeaderText = "Наличие"
        DGV_AllOuParallel.Columns(3).HeaderText = "Необходимо"
        DGV_AllOuParallel.Columns(4).HeaderText = "Обновление"
        DGV_AllOuParallel.Columns(0).Width = 100
        DGV_AllOuParallel.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_AllOuParallel.Columns(2).Width = 100
        DGV_AllOuParallel.Columns(3).Width = 100
        DGV_AllOuParallel.Columns(4).Width = 100
#End Region
    End Sub

    Private Sub DGVOneOuPredmtExt()
#Region "DGV_OneOuPredmet Visual"
        DGV_OneOuPredmet.ColumnHeadersHeight = 30
        DGV_OneOuPredmet.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_OneOuPredmet.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
        DGV_OneOuPredmet.Columns(0).HeaderText = "Предмет"
        ' Expects 14 columns: the subject, then one column for each parallel from 00 to 12.
        DGV_OneOuPredmet.Columns(1).HeaderText = "Прл.00"
        DGV_OneOuPredmet.Columns(2).HeaderText = "Прл.01"
        DGV_OneOuPredmet.Columns(3).HeaderText = "Прл.02"
        DGV_OneOuPredmet.Columns(4).HeaderText = "Прл.03"
        DGV_OneOuPredmet.Columns(5).HeaderText = "Прл.04"
        DGV_OneOuPredmet.Columns(6).HeaderText = "Прл.05"
        DGV_OneOuPredmet.Columns(7).HeaderText = "Прл.06"
        DGV_OneOuPredmet.Columns(8).HeaderText = "Прл.07"
        DGV_OneOuPredmet.Columns(9).HeaderText = "Прл.08"
        DGV_OneOuPredmet.Columns(10).HeaderText = "Прл.09"
        DGV_OneOuPredmet.Columns(11).HeaderText = "Прл.10"
        DGV_OneOuPredmet.Columns(12).HeaderText = "Прл.11"
        DGV_OneOuPredmet.Columns(13).HeaderText = "Прл.12"
        DGV_OneOuPredmet.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_OneOuPredmet.Columns(1).Width = 60
        DGV_OneOuPredmet.Columns(2).Width = 60
        DGV_OneOuPredmet.Columns(3).Width = 60
        DGV_OneOuPredmet.Columns(4).Width = 60
        DGV_OneOuPredmet.Columns(5).Width = 60
        DGV_OneOuPredmet.Columns(6).Width = 60
        DGV_OneOuPredmet.Columns(7).Width = 60
        DGV_OneOuPredmet.Columns(8).Width = 60
        DGV_OneOuPredmet.Columns(9).Width = 60
        DGV_OneOuPredmet.Columns(10).Width = 60
        DGV_OneOuPredmet.Columns(11).Width = 60
        DGV_OneOuPredmet.Columns(12).Width = 60
        DGV_OneOuPredmet.Columns(13).Width = 60
#End Region
    End Sub

    Private Sub ProcMonthNum()
#Region "Обработка выбранного месяца"
        ' If the text matches no month name, vMonthSelect keeps whatever value it had before.
        Select Case CmbBoxMonthSelect.Text
            Case "Январь"
                vMonthSelect = "01"
            Case "Февраль"
                vMonthSelect = "02"
            Case "Март"
                vMonthSelect = "03"
            Case "Апрель"
                vMonthSelect = "04"
            Case "Май"
                vMonthSelect = "05"
            Case "Июнь"
                vMonthSelect = "06"
            Case "Июль"
                vMonthSelect = "07"
            Case "Август"
                vMonthSelect = "08"
            Case "Сентябрь"
                vMonthSelect = "09"
            Case "Октябрь"
                vMonthSelect = "10"
            Case "Ноябрь"
                vMonthSelect = "11"
            Case "Декабрь"
                vMonthSelect = "12"
        End Select
#End Region
    End Sub

    Private Sub TimeIntervalCreate()
#Region "Формируем выборку временного интервала"
        ' While SetTimeStop is True, the year list and the user's chosen year and month are left
        ' as they are.
        If SetTimeStop = True Then
            Exit Sub
        End If
        CmbBoxYearSelect.Items.Clear()
        ' The year list holds the current year and the three before it.
        CmbBoxYearSelect.Items.Add(Now.Year)
        CmbBoxYearSelect.Items.Add(Now.Year - 1)
        CmbBoxYearSelect.Items.Add(Now.Year - 2)
        CmbBoxYearSelect.Items.Add(Now.Year - 3)
        CmbBoxYearSelect.Text = Now.Year
        ' Month minus one gives a zero-based index, so the current month is preselected. For
        ' example, Month 3 gives case 2, which is "Март".
        Select Case Now.Month - 1
            Case Is = 0
                CmbBoxMonthSelect.Text = "Январь"
            Case Is = 1
                CmbBoxMonthSelect.Text = "Февраль"
            Case Is = 2
                CmbBoxMonthSelect.Text = "Март"
            Case Is = 3
                CmbBoxMonthSelect.Text = "Апрель"
            Case Is = 4
                CmbBoxMonthSelect.Text = "Май"
            Case Is = 5
                CmbBoxMonthSelect.Text = "Июнь"
            Case Is = 6
                CmbBoxMonthSelect.Text = "Июль"
            Case Is = 7
                CmbBoxMonthSelect.Text = "Август"
            Case Is = 8
                CmbBoxMonthSelect.Text = "Сентябрь"
            Case Is = 9
                CmbBoxMonthSelect.Text = "Октябрь"
            Case Is = 10
                CmbBoxMonthSelect.Text = "Ноябрь"
            Case Is = 11
                CmbBoxMonthSelect.Text = "Декабрь"
        End Select
        ' ProcMonthNum must run first, because the interval and label below read vMonthSelect.
        ProcMonthNum()
        ' Builds a SQL fragment with its own quotes, from the first day of the chosen month to
        ' now(). For example, month "03" gives "'<year>-03-01 00:00:00' And now()".
        ReqTimeInterval = "'" & CmbBoxYearSelect.Text & "-" & vMonthSelect.ToString & "-01 00:00:00' And now()"
        LblPeriodSelected.Text = "Период выборки отчетов:  с 01." & vMonthSelect.ToString & "." & CmbBoxYearSelect.Text & " 00:00:00  по  " & Now.ToString
        If VariablesKit.LogEnabled = True Then
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "Интервал выборки отчетов успешно сформирован (" & ReqTimeInterval & ").")
                sw.WriteLine(TimeString & "  " & "FormOtchtObespechOtherOU load - Ok.")
            End Using
        End If
#End Region
    End Sub

    Private Sub SearchDateOldOtchet()
#Region "форма выбора даты для загрузки старой версии отчета"
        ' SearchOld must already hold a command with its connection and parameters set before this
        ' is called.
        Dim adapter = New MySqlDataAdapter(SearchOld)
        Dim dt = New DataTable
        Dim CellContentSearch As String
        Try
            adapter.Fill(dt)
        Catch ex As Exception
            If VariablesKit.LogEnabled = True Then
                Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    ' Only the first 250 characters of the exception text are logged.
                    sw.WriteLine(TimeString & "  " & "Не удалось получить сведения о наличии отчетов учреждения (потребность/параллели)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось получить сведения о наличии отчетов учреждения.", vbCritical, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try
        ' If Fill failed above, the user has already seen an error message and the method has
        ' exited.
        If dt.Rows.Count = 0 Then
            MsgBox("Отчетов данной организации по потребности не найдено.", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        For RowCountA = 0 To (dt.Rows.Count - 1) Step 1
            If RowCountA >= dt.Rows.Count Then Exit For
            CellContentSearch = Strings.Left((dt(RowCountA)(0)).ToString, 10)
            For RowCountB = (dt.Rows.Count - 1) To (RowCountA + 1) Step -1
                ' The Count > 1 check means the last remaining row is never removed, so the grid
                ' always gets at least one row.
                If Strings.Left(dt(RowCountB)(0).ToString, 10) = CellContentSearch And dt.Rows.Count > 1 Then
                    dt.Rows.RemoveAt(RowCountB)
                End If
            Next
        Next
        DgvDateSelect.DataSource = dt
        DgvDateSelect.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' The tabs and report buttons are disabled while the date picker panel is shown.
        TabCntrlOneOU.Enabled = False
        TabCntrlAllOU.Enabled = False
        BttOtchetOneOU.Enabled = False
        BttOtchetAllOu.Enabled = False
        PanDateSelect.Visible = True
        PanDateSelect.Enabled = True
#End Region
    End Sub

    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        ' MinMax records whether the form was maximized by this button. Resize clears it when the
        ' window returns to Normal some other way.
        If MinMax = False Then
            WindowState = FormWindowState.Maximized
            MinMax = True
        Else
            WindowState = FormWindowState.Normal
            MinMax = False
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        ' The button text changes while the pointer is over it and goes back to "//" on leave.
        BttWinState.Text = "| |"
        PanBttWinState.BringToFront()
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    ''' <summary>
    ''' Routes through BttClose so every close follows the same path.
    ''' </summary>
    Private Sub BttExit_Click(sender As Object, e As EventArgs) Handles BttExit.Click
        BttClose.PerformClick()
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Close()
    End Sub

    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttHelp_MouseEnter(sender As Object, e As EventArgs) Handles BttHelp.MouseEnter
        PanBttHlp.BringToFront()
        ' The help panel is shown only while the pointer is over the help button.
        PanHlpIhfo.Visible = True
        PanHlpIhfo.Enabled = True
    End Sub

    Private Sub BttHelp_MouseLeave(sender As Object, e As EventArgs) Handles BttHelp.MouseLeave
        PanHlpIhfo.Enabled = False
        PanHlpIhfo.Visible = False
    End Sub

    Private Sub FormOtchtPotrebnostOtherOU_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the menu item and clears the open flag, so the form can be opened again from
        ' the main window.
        FormGeneral.mnuPotrebnostOtherOU.Enabled = True
        FormOtchtPotrebAllOpen = False
        If VariablesKit.LogEnabled = True Then
            Using sw As New IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                sw.WriteLine(TimeString & "  " & "FormOtchtPotrebnostOtherOU unLoad - Ok.")
            End Using
        End If
        ' Dispose runs after the close has finished. The form object must not be used afterwards.
        Dispose()
        GC.Collect()
    End Sub

    Private Sub FormOtchtPotrebnostOtherOU_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Sends WM_NCLBUTTONDOWN (161) with HTCAPTION (2), so Windows treats a mouse press on the
        ' form body as a press on the title bar. Releasing Capture lets the system's window drag
        ' take over.
        If e.Button = MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, 161, CType(2, IntPtr), CType(0, IntPtr)))
            Me.Capture = False
        End If
    End Sub

    Private Sub FormOtchtPotrebnostOtherOU_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps MinMax in step when the window is restored other than through BttWinState.
        If WindowState = FormWindowState.Normal Then
            MinMax = False
        End If
    End Sub

    Private Sub FormOtchtPotrebnostOtherOU_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        ' Double-clicking the form toggles maximize just like the window-state button, so MinMax
        ' stays consistent.
        BttWinState.PerformClick()
    End Sub

End Class
