' Formats the form's report grids, builds the reporting period from the year and month pickers,
' lists an institution's stored report dates and runs the window's caption buttons and closing.
' The DGV...Ext procedures set headers, widths and alignment by column position, so each relies on
' the grid already being bound with its columns in the order the header texts show.
' TimeIntervalCreate fills the pickers from the current clock, calls ProcMonthNum to turn the
' month name into a two-digit number in vMonthSelect, and stores the period text in
' ReqTimeInterval. SearchDateOldOtchet runs the query held in SearchOld, keeps one row per
' distinct date prefix and switches the form to its date-selection panel. Period creation, query
' failures and form closing are appended to the log file when LogEnabled is set.
Imports System.IO
Imports MySql.Data.MySqlClient
Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    'Процедуры форматирования таблиц
    '1. dgv_BiblioCard форма информации об ОУ
    Private Sub DGVBiblioCardExt()
        ' Formatting is skipped when the grid has no rows; the index-based settings below need at
        ' least eight columns.
        If DGV_BiblioCard.Rows.Count = 0 Then
            Exit Sub
        End If
        DGV_BiblioCard.ColumnHeadersHeight = 30
        DGV_BiblioCard.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_BiblioCard.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        ' The first two columns stay in the bound data but are not shown, so visible headers start
        ' at column 2.
        DGV_BiblioCard.Columns(0).Visible = False
        DGV_BiblioCard.Columns(1).Visible = False

        DGV_BiblioCard.Columns(2).HeaderText = "Учреждение"
        DGV_BiblioCard.Columns(3).HeaderText = "Телефон"
        DGV_BiblioCard.Columns(4).HeaderText = "Е-майл ОУ"
        DGV_BiblioCard.Columns(5).HeaderText = "Зав.библиотеки"
        DGV_BiblioCard.Columns(6).HeaderText = "Телефон"
        DGV_BiblioCard.Columns(7).HeaderText = "Е-майл"

        ' Columns 2 and 5 both fill, splitting whatever width the four fixed columns
        ' (100+150+100+150 = 500 pixels) leave.
        DGV_BiblioCard.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        DGV_BiblioCard.Columns(3).Width = 100
        DGV_BiblioCard.Columns(4).Width = 150
        DGV_BiblioCard.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_BiblioCard.Columns(6).Width = 100
        DGV_BiblioCard.Columns(7).Width = 150
    End Sub
    '2. dgv_OneOuLine cписок ОУ по линейным/количественным
    Private Sub DGVOneOuLineExt()
        ' There is no empty-grid check here, unlike DGVBiblioCardExt, so the grid must already
        ' have at least six columns when this runs.
        DGV_OneOuLine.ColumnHeadersHeight = 30
        DGV_OneOuLine.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_OneOuLine.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        DGV_OneOuLine.Columns(0).HeaderText = "№ ФПУ"
        DGV_OneOuLine.Columns(1).HeaderText = "Предмет"
        DGV_OneOuLine.Columns(2).HeaderText = "Автор"
        DGV_OneOuLine.Columns(3).HeaderText = "Парлл"
        DGV_OneOuLine.Columns(4).HeaderText = "Клв.Учб."
        DGV_OneOuLine.Columns(5).HeaderText = "Клв.Учн."

        ' The parallel and the two count columns are centred; the number and text columns keep the
        ' default alignment.
        DGV_OneOuLine.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuLine.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuLine.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DGV_OneOuLine.Columns(0).Width = 90
        ' Subject and author share the width left after the four 90-pixel columns (360 pixels in
        ' all).
        DGV_OneOuLine.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_OneOuLine.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_OneOuLine.Columns(3).Width = 90
        DGV_OneOuLine.Columns(4).Width = 90
        DGV_OneOuLine.Columns(5).Width = 90
    End Sub
    '3.dgv_AllOuLine фильтры по ООО/СОО/всем
    Private Sub DGVAllOuLineExt()
        DGV_AllOuLine.ColumnHeadersHeight = 30
        DGV_AllOuLine.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_AllOuLine.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        ' The columns of the one-school line report (DGVOneOuLineExt), the counts summed.
        DGV_AllOuLine.Columns(0).HeaderText = "№ ФПУ"
        DGV_AllOuLine.Columns(1).HeaderText = "Предмет"
        DGV_AllOuLine.Columns(2).HeaderText = "Автор"
        DGV_AllOuLine.Columns(3).HeaderText = "Парлл"
        DGV_AllOuLine.Columns(4).HeaderText = "Клв.Учб."
        DGV_AllOuLine.Columns(5).HeaderText = "Клв.Учн."

        ' Fixed columns are 100 pixels wide here, against 90 in the one-school grid.
        DGV_AllOuLine.Columns(0).Width = 100
        DGV_AllOuLine.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_AllOuLine.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGV_AllOuLine.Columns(3).Width = 100
        DGV_AllOuLine.Columns(4).Width = 100
        DGV_AllOuLine.Columns(5).Width = 100
    End Sub
    '4.dgv_OneOuPredmet обеспеченность по предметам 
    Private Sub DGVOneOuPredmtExt()
        DGV_OneOuPredmet.ColumnHeadersHeight = 30
        DGV_OneOuPredmet.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV_OneOuPredmet.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)

        ' Eighteen columns: the subject, one column per parallel, a subtotal after each level (НОО
        ' at 6, ООО at 12, СОО at 16) and the grand total at 17.
        DGV_OneOuPredmet.Columns(0).HeaderText = "Предмет"
        DGV_OneOuPredmet.Columns(1).HeaderText = "Пр 00"
        DGV_OneOuPredmet.Columns(2).HeaderText = "Пр 01"
        DGV_OneOuPredmet.Columns(3).HeaderText = "Пр 02"
        DGV_OneOuPredmet.Columns(4).HeaderText = "Пр 03"
        DGV_OneOuPredmet.Columns(5).HeaderText = "Пр 04"
        DGV_OneOuPredmet.Columns(6).HeaderText = "НОО"
        DGV_OneOuPredmet.Columns(7).HeaderText = "Пр 05"
        DGV_OneOuPredmet.Columns(8).HeaderText = "Пр 06"
        DGV_OneOuPredmet.Columns(9).HeaderText = "Пр 07"
        DGV_OneOuPredmet.Columns(10).HeaderText = "Пр 08"
        DGV_OneOuPredmet.Columns(11).HeaderText = "Пр 09"
        DGV_OneOuPredmet.Columns(12).HeaderText = "ООО"
        DGV_OneOuPredmet.Columns(13).HeaderText = "Пр 10"
        DGV_OneOuPredmet.Columns(14).HeaderText = "Пр 11"
        DGV_OneOuPredmet.Columns(15).HeaderText = "Пр 12"
        DGV_OneOuPredmet.Columns(16).HeaderText = "СОО"
        DGV_OneOuPredmet.Columns(17).HeaderText = "Итого"

        DGV_OneOuPredmet.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Column 1 is hidden only when Kl00YesNo holds exactly Klass0ExistsNo; any other value
        ' shows it at 30 pixels, centred.
        If Kl00YesNo = "Klass0ExistsNo" Then
            DGV_OneOuPredmet.Columns(1).Visible = False
        Else
            DGV_OneOuPredmet.Columns(1).Visible = True
            DGV_OneOuPredmet.Columns(1).Width = 30
            DGV_OneOuPredmet.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If
        DGV_OneOuPredmet.Columns(2).Width = 30
        DGV_OneOuPredmet.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(3).Width = 30
        DGV_OneOuPredmet.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(4).Width = 30
        DGV_OneOuPredmet.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(5).Width = 30
        DGV_OneOuPredmet.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Subtotal columns 6, 12 and 16 are 40 pixels wide, against 30 for a single parallel.
        DGV_OneOuPredmet.Columns(6).Width = 40
        DGV_OneOuPredmet.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(7).Width = 30
        DGV_OneOuPredmet.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(8).Width = 30
        DGV_OneOuPredmet.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(9).Width = 30
        DGV_OneOuPredmet.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(10).Width = 30
        DGV_OneOuPredmet.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(11).Width = 30
        DGV_OneOuPredmet.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(12).Width = 40
        DGV_OneOuPredmet.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(13).Width = 30
        DGV_OneOuPredmet.Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGV_OneOuPredmet.Columns(14).Width = 30
        DGV_OneOuPredmet.Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Column 15 follows the same rule as column 1, hidden only when Kl12YesNo is exactly
        ' Klass12ExistsNo.
        If Kl12YesNo = "Klass12ExistsNo" Then
            DGV_OneOuPredmet.Columns(15).Visible = False
        Else
            DGV_OneOuPredmet.Columns(15).Visible = True
            DGV_OneOuPredmet.Columns(15).Width = 30
            DGV_OneOuPredmet.Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End If

        DGV_OneOuPredmet.Columns(16).Width = 40
        DGV_OneOuPredmet.Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' The total column is 50 pixels wide and, unlike the count columns, keeps the default
        ' alignment.
        DGV_OneOuPredmet.Columns(17).Width = 50
    End Sub

    ''' <summary>
    ''' Maps the month name shown in CmbBoxMonthSelect to a two-digit string in vMonthSelect, e.g.
    ''' Сентябрь gives 09; text that matches no case leaves vMonthSelect holding its earlier value.
    ''' </summary>
    Private Sub ProcMonthNum()
        'Номер месяца выбора действий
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
    End Sub
    Private Sub TimeIntervalCreate()
        'Обработка времени для вставки в параметры при запросе кол-ва уч.принятий и кол-во обращений

        If SetTimeStop = True Then
            ' While SetTimeStop is True, nothing below runs, so the picker contents,
            ' ReqTimeInterval and the label keep their current values.
            Exit Sub
        End If

        ' The year list holds the current year and the three before it, and the current year is
        ' preselected.
        CmbBoxYearSelect.Items.Clear()
        CmbBoxYearSelect.Items.Add(Now.Year)
        CmbBoxYearSelect.Items.Add(Now.Year - 1)
        CmbBoxYearSelect.Items.Add(Now.Year - 2)
        CmbBoxYearSelect.Items.Add(Now.Year - 3)
        CmbBoxYearSelect.Text = Now.Year
        ' The month picker gets the current month's name, which ProcMonthNum then turns back into
        ' the two-digit number used in the period text.
        Select Case Now.Month
            Case 1
                CmbBoxMonthSelect.Text = "Январь"
            Case 2
                CmbBoxMonthSelect.Text = "Февраль"
            Case 3
                CmbBoxMonthSelect.Text = "Март"
            Case 4
                CmbBoxMonthSelect.Text = "Апрель"
            Case 5
                CmbBoxMonthSelect.Text = "Май"
            Case 6
                CmbBoxMonthSelect.Text = "Июнь"
            Case 7
                CmbBoxMonthSelect.Text = "Июль"
            Case 8
                CmbBoxMonthSelect.Text = "Август"
            Case 9
                CmbBoxMonthSelect.Text = "Сентябрь"
            Case 10
                CmbBoxMonthSelect.Text = "Октябрь"
            Case 11
                CmbBoxMonthSelect.Text = "Ноябрь"
            Case 12
                CmbBoxMonthSelect.Text = "Декабрь"
        End Select
        ProcMonthNum()
        ' With year Y and month Март this gives 'Y-03-01 00:00:00' And now(): a quoted start at
        ' midnight on the first of the chosen month, then now(), which MySQL evaluates once the
        ' text is placed in a query.
        ReqTimeInterval = "'" + CmbBoxYearSelect.Text.ToString + "-" + vMonthSelect.ToString + "-01 00:00:00' And now()"
        ' The label shows the same start in day.month.year order, but its end is the local clock
        ' at this moment, not the database time used by now().
        LblPeriodSelected.Text = "Период выборки отчетов:  " + "с 01." + vMonthSelect.ToString + "." + CmbBoxYearSelect.Text.ToString + " 00:00:00 " + " по  " + Now.ToString
        If LogEnabled = True Then
            ' The log file is opened for appending in UTF-8 and closed by Using after both lines
            ' are written.
            Using TimeIntOw = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TimeIntOw.WriteLine(TimeString + "  Интервал выборки отчетов успешно сформирован (" + ReqTimeInterval + ").")
                TimeIntOw.WriteLine(TimeString + "  FormOtchtObespechOtherOU load - Ok.")
            End Using
        End If
    End Sub

    Private Sub SearchDateOldOtchet()
        ' The adapter is built from SearchOld, so that query must be prepared before this
        ' procedure is called.
        Dim OtchetList As New MySqlDataAdapter(SearchOld)
        Dim OtchetTable As New DataTable
        ' A failed query is logged, with the exception text cut to 250 characters. The user is
        ' told that the reports could not be loaded, and the procedure stops.
        Try
            OtchetList.Fill(OtchetTable)
        Catch ex As Exception
            If LogEnabled = True Then
                Using SDateOldOtchet = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    SDateOldOtchet.WriteLine(TimeString + "  Не удалось получить сведения о наличии отчетов учреждения (обеспеченность/линейный по книгам)..." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось получить сведения о наличии отчетов учреждения.", vbOKOnly + vbExclamation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try

        ' An empty result only shows a notice; the grids, buttons and panels keep their current
        ' state.
        If OtchetTable.Rows.Count = 0 Then
            MsgBox("Отчетов по обеспеченности данной организации не найдено.", vbOKOnly + vbInformation, "Школьная БИБЛИОТЕКА")
        Else
            Dim Row As Integer
            Dim flag As String

            Dim Rowl As Integer
            ' Keeps the first row for each distinct 10-character prefix of column 0 and deletes
            ' later matches, scanning backwards so removals do not shift rows not yet checked;
            ' e.g. keys A, A, B become A, B.
            For Row = 0 To OtchetTable.Rows.Count - 1
                ' The loop bound is fixed at entry, but removals shrink the table; in the A, A, B
                ' example the table drops to two rows, so Row 2 would be past the end and the loop
                ' stops here.
                If Row > OtchetTable.Rows.Count - 1 Then
                    Exit For
                End If
                flag = Microsoft.VisualBasic.Left(OtchetTable(Row)(0).ToString, 10)
                For Rowl = OtchetTable.Rows.Count - 1 To Row + 1 Step -1
                    If Microsoft.VisualBasic.Left(OtchetTable(Rowl)(0).ToString, 10) = flag And OtchetTable.Rows.Count > 1 Then
                        OtchetTable.Rows.RemoveAt(Rowl)
                    End If
                Next
            Next

            ' Only the first column is filled to the grid width; any other columns the query
            ' returns keep their default sizing.
            DgvDateSelect.DataSource = OtchetTable

            DgvDateSelect.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' Both tab controls and both report buttons are disabled, leaving the date-selection
            ' panel as the only active part of the form.
            TabCntrlOneOU.Enabled = False
            TabCntrlAllOU.Enabled = False
            BttOtchetOneOU.Enabled = False
            BttOtchetAllOu.Enabled = False

            PanDateSelect.Visible = True
            PanDateSelect.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The toggle follows the MinMax flag, not the current WindowState, so the two alternate on
    ''' each click starting from maximise.
    ''' </summary>
    Private Sub BttWinState_Click(sender As Object, e As EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            WindowState = FormWindowState.Maximized
            MinMax = True
        Else
            WindowState = FormWindowState.Normal
            MinMax = False
        End If
    End Sub

    Private Sub BttWinState_MouseEnter(sender As Object, e As EventArgs) Handles BttWinState.MouseEnter
        ' The caption glyph changes while the pointer is over the button and goes back to // when
        ' it leaves.
        BttWinState.Text = "| |"
        PanBttWinState.BringToFront()
    End Sub

    Private Sub BttWinState_MouseLeave(sender As Object, e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttExit_Click(sender As Object, e As EventArgs) Handles BttExit.Click
        ' The exit button reuses BttClose, so both end up in the same Close call and FormClosed
        ' handler.
        BttClose.PerformClick()
    End Sub

    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(sender As Object, e As EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    Private Sub BttHelp_MouseEnter(sender As Object, e As EventArgs) Handles BttHelp.MouseEnter
        ' The help panel is shown only while the pointer is over the help button and hidden again
        ' on leave.
        PanBttHlp.BringToFront()
        PanHlpIhfo.Visible = True
        PanHlpIhfo.Enabled = True
    End Sub

    Private Sub BttHelp_MouseLeave(sender As Object, e As EventArgs) Handles BttHelp.MouseLeave
        PanHlpIhfo.Enabled = False
        PanHlpIhfo.Visible = False
    End Sub

    Private Sub FormOtchtObespechOtherOU_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Re-enabling the main form's menu item and clearing FormOtchtObesphAllOpen lets this
        ' report form be opened again from FormGeneral.
        FormGeneral.mnuObespechOtherOU.Enabled = True
        FormOtchtObesphAllOpen = False
        If LogEnabled = True Then
            Using UnloadFormOtchtObesphALL = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                UnloadFormOtchtObesphALL.WriteLine(TimeString + "  FormOtchtObespechOtherOU unLoad - Ok.")
            End Using
        End If
        ' The form disposes itself once closed, and a full garbage collection is then requested.
        Me.Dispose()
        GC.Collect()
    End Sub

End Class
