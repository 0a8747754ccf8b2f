Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the date chosen in DgvDateSelect as a one-day period and reloads the single-school
    ''' table of the tab in view. The cell text is cut by position, so it must begin as
    ''' day.month.year with two-digit day and month. For example, "15.03.2024 10:20:00" gives year
    ''' 2024 from the first ten characters, month 03 from the first five and day 15 from the first
    ''' two. ReqTimeInterval then becomes '2024-03-15 00:00:00' And '2024-03-15 23:59:59', already
    ''' quoted to follow BETWEEN in the queries.
    ''' </summary>
    Private Sub BttDateSelectOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttDateSelectOk.Click
        'закрыли панель выбора периода
        PanDateSelect.Enabled = False
        ' The panel is both disabled and hidden, the same steps BttDateSelectESC_Click takes.
        ' Either way out of the date list therefore leaves the panel in the same state.
        PanDateSelect.Visible = False
        'сделали видимой вкладку
        TabCntrlOneOU.Enabled = True
        TabCntrlAllOU.Enabled = True
        ' Only the button of the current report mode is re-enabled.
        If AllOrOneOU = "OneOuOtchet" Then
            BttOtchetOneOU.Enabled = True
        ElseIf AllOrOneOU = "AllOuOtchet" Then
            BttOtchetAllOu.Enabled = True
        End If
        'выясняем число, месяц, год из
        '<ячейки таблицы выбранной даты>
        'число
        Dim DateDZero As String = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 10)
        'год
        Dim DateYZero As String = Strings.Right(DateDZero, 4)
        'месяц
        Dim DateMZero As String = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 5)
        ' Keep the last two characters of the first five, which are the month.
        DateMZero = Strings.Right(DateMZero, 2)
        'число
        Dim DateDZerOne As String = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 2)
        'подставляем все в временную переменную
        ReqTimeInterval = "'" & DateYZero & "-" & DateMZero & "-" & DateDZerOne & " 00:00:00" &
        "' And '" & DateYZero & "-" & DateMZero & "-" & DateDZerOne & " 23:59:59'"
        'меняем подпись к ярлыку выбранной даты в соответств.
        'вызываемой форме:
        LblPeriodSelected.Text = "Период выборки отчетов:  с " & DateDZerOne & "." & DateMZero & "." & DateYZero &
                                 " 00:00:00" & "  по  " & DateDZerOne & "." & DateMZero & "." & DateYZero & " 23:59:59"

        ' The other tab still holds data for the previous period, so its next visit must reload it.
        FirstSearch = True
        ' TipOtcheta is set by the tab handlers, so only the table of the tab in view is reloaded
        ' for the chosen date.
        Select Case TipOtcheta
            ' The grade query returns five columns: grade, subject and the three klv counts.
            ' ProcExcelHdrCreate copies exactly five captions from DGV_OneOuParallel into header
            ' row 6, so the column count here and that loop bound go together.
            Case "parallel"

                ' The school is vCardID, which is set when exactly one card row is selected. The
                ' period is the text of ReqTimeInterval placed after BETWEEN, so both of its ends
                ' must already carry their own quotes.
                Dim CmdToMs_OuPotrb As New MySqlCommand("SELECT `OtchtPotrbParallel`.`parallel`," &
                        "`OtchtPotrbParallel`.`prdmtname`," &
                        "`OtchtPotrbParallel`.`klvis`," &
                        "`OtchtPotrbParallel`.`klvmin`," &
                        "`OtchtPotrbParallel`.`klvnew` " &
                        "FROM `OtchtPotrbParallel` WHERE `OtchtPotrbParallel`.`cardid`=" & vCardID & " And " &
                        "(`OtchtPotrbParallel`.`datecreate` BETWEEN " & ReqTimeInterval & ")", JobConStr)

                ' Fill opens JobConStr itself when it is closed and closes it again afterwards, so
                ' no explicit Open is needed around it.
                Dim DAtptr_OuPotrb As New MySqlDataAdapter(CmdToMs_OuPotrb)
                ' A new DataTable is made on each load, so rows from an earlier period are never
                ' mixed into the grid with the new ones.
                DT_PotrebParallelOne = New DataTable
                Try
                    DAtptr_OuPotrb.Fill(DT_PotrebParallelOne)
                    ' The grid is bound before the column setup routine runs, so that routine
                    ' works on the loaded columns.
                    DGV_OneOuParallel.DataSource = DT_PotrebParallelOne
                    ' Unlike the tab handler, this path shows the grid even when the chosen day
                    ' returned no rows. It does not offer the search through older reports.
                    DGV_OneOuParallel.Visible = True
                    DGV_OneOuParallel.Enabled = True
                    DGVOneOuParallelExt()

                Catch ex As Exception
                    ' Close the connection if the failure left it open, so the shared connection
                    ' is not left open after the form closes.
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    ' Log lines are appended to LogFilePth as UTF-8 only while
                    ' VariablesKit.LogEnabled is set. The Using block closes the file after each
                    ' write.
                    If VariablesKit.LogEnabled = True Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            ' Only the first 250 characters of the exception text are logged.
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/параллели)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    ' Any load failure ends the report window rather than showing a partial grid.
                    Me.Close()
                End Try

            ' The subject table has the subject name plus the thirteen grade columns kl00 to kl12,
            ' fourteen columns in all. That is the count ProcExcelHdrCreate copies as captions for
            ' the subject report.
            Case "predmety"

                ' The filter is the same as in the grade query: the school in vCardID and the
                ' quoted interval in ReqTimeInterval.
                Dim CmdToMs_OuPotrb As New MySqlCommand("SELECT `OtchtPotrbPredmet`.`prdmtname`," &
                        "`OtchtPotrbPredmet`.`kl00`," &
                        "`OtchtPotrbPredmet`.`kl01`," &
                        "`OtchtPotrbPredmet`.`kl02`," &
                        "`OtchtPotrbPredmet`.`kl03`," &
                        "`OtchtPotrbPredmet`.`kl04`," &
                        "`OtchtPotrbPredmet`.`kl05`," &
                        "`OtchtPotrbPredmet`.`kl06`," &
                        "`OtchtPotrbPredmet`.`kl07`," &
                        "`OtchtPotrbPredmet`.`kl08`," &
                        "`OtchtPotrbPredmet`.`kl09`," &
                        "`OtchtPotrbPredmet`.`kl10`," &
                        "`OtchtPotrbPredmet`.`kl11`," &
                        "`OtchtPotrbPredmet`.`kl12` " &
                        "FROM `OtchtPotrbPredmet` WHERE `OtchtPotrbPredmet`.`cardid`=" & vCardID & " And " &
                        "(`OtchtPotrbPredmet`.`datecreate` BETWEEN " & ReqTimeInterval & ")", JobConStr)
                Dim DAtptr_OuPotrb As New MySqlDataAdapter(CmdToMs_OuPotrb)
                DT_PotrebPredmtOne = New DataTable
                Try
                    DAtptr_OuPotrb.Fill(DT_PotrebPredmtOne)
                    DGV_OneOuPredmet.DataSource = DT_PotrebPredmtOne
                    DGV_OneOuPredmet.Visible = True
                    DGV_OneOuPredmet.Enabled = True
                    ' DGVOneOuPredmtExt runs after the grid is bound, so it finds the fourteen
                    ' loaded columns.
                    DGVOneOuPredmtExt()
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    If VariablesKit.LogEnabled = True Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            ' The log text names the subject report, so a failure here can be told
                            ' apart from a failure of the grade load.
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/предметы)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Me.Close()
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Sets the title and TipOtcheta for the tab now in view, then loads that tab's table when
    ''' FirstSearch allows it. One FirstSearch flag serves both tabs. BttOtchetOneOU_Click loads the
    ''' grade tab without clearing the flag, so the first switch to the subject tab loads and clears
    ''' it. A later return to the grade tab then keeps the table the button loaded.
    ''' BttDateSelectOk_Click and the back step set the flag again.
    ''' </summary>
    Private Sub TabCntrlOneOU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCntrlOneOU.SelectedIndexChanged
        ' If no school card row is current, nothing is labelled or loaded. The school name for the
        ' title comes from column index 2 of that row.
        If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
        If TabCntrlOneOU.SelectedIndex = 0 Then 'сводка по параллелям
            ' The school name in the title comes from cell 2 of the current card row, which is the
            ' shortname column of the card query.
            LblNameForm.Text = "Текущая потребность (по параллелям): " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
            TipOtcheta = "parallel"
        ElseIf TabCntrlOneOU.SelectedIndex = 1 Then  'сводка по предметам
            LblNameForm.Text = "Текущая потребность (по предметам): " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
            TipOtcheta = "predmety"
        End If

        ' The first visit to either tab loads that tab's report for the interval in
        ' ReqTimeInterval. After that the FirstSearch check exits before any query.
        If TabCntrlOneOU.SelectedIndex = 1 Then
            ' The check follows the title update, so the label and TipOtcheta change on every
            ' switch, even when no query runs.
            If FirstSearch <> True Then 'при первом обращении таблица уже обновлена, неуачто при котором обновлять ее снова
                Exit Sub
            End If
            FirstSearch = False
            TipOtcheta = "predmety"
            Dim CmdToMs_OuPotrb As New MySqlCommand("SELECT `OtchtPotrbPredmet`.`prdmtname`," &
                        "`OtchtPotrbPredmet`.`kl00`," &
                        "`OtchtPotrbPredmet`.`kl01`," &
                        "`OtchtPotrbPredmet`.`kl02`," &
                        "`OtchtPotrbPredmet`.`kl03`," &
                        "`OtchtPotrbPredmet`.`kl04`," &
                        "`OtchtPotrbPredmet`.`kl05`," &
                        "`OtchtPotrbPredmet`.`kl06`," &
                        "`OtchtPotrbPredmet`.`kl07`," &
                        "`OtchtPotrbPredmet`.`kl08`," &
                        "`OtchtPotrbPredmet`.`kl09`," &
                        "`OtchtPotrbPredmet`.`kl10`," &
                        "`OtchtPotrbPredmet`.`kl11`," &
                        "`OtchtPotrbPredmet`.`kl12` " &
                        "FROM `OtchtPotrbPredmet` WHERE `OtchtPotrbPredmet`.`cardid`=" & vCardID & " And " &
                        "(`OtchtPotrbPredmet`.`datecreate` BETWEEN " & ReqTimeInterval & ")", JobConStr)
            Dim DAtptr_OuPotrb As New MySqlDataAdapter(CmdToMs_OuPotrb)
            DT_PotrebPredmtOne = New DataTable
            Try
                ' This load is for the whole period in ReqTimeInterval, usually the month set by
                ' TimeIntervalCreate or BttDateSetOk_Click, not a single day.
                DAtptr_OuPotrb.Fill(DT_PotrebPredmtOne)
                DGV_OneOuPredmet.DataSource = DT_PotrebPredmtOne

                'если таблица пуста сообщить и предложить выполнить поиск по старым отчетам
                If DGV_OneOuPredmet.Rows.Count <= 0 Then
                    ' An empty result hides the grid and asks whether the user wants to look
                    ' through earlier periods. On No, the tab stays empty.
                    DGV_OneOuPredmet.Visible = False
                    Dim MsgTable As MsgBoxResult = MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие более старых отчетов." & vbNewLine &
                                                       "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    ' The search query goes to SearchDateOldOtchet through the SearchOld field
                    ' rather than as an argument, so it is assigned just before the call. It lists
                    ' the distinct creation times of this school's subject reports.
                    If MsgTable = MsgBoxResult.Yes Then
                        'устанавливаем значения команды поиска старых отчетов
                        SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtPotrbPredmet`.`datecreate` FROM `OtchtPotrbPredmet` WHERE `OtchtPotrbPredmet`.`cardid`=" & vCardID, JobConStr)
                        SearchDateOldOtchet()
                    End If
                Else
                    DGV_OneOuPredmet.Visible = True
                    ' Column setup runs only when rows were found. With an empty result, the grid
                    ' stays hidden and unformatted.
                    DGVOneOuPredmtExt()
                End If

            Catch ex As Exception
                ' As in the other loads, a failure closes the shared connection if it is open,
                ' logs at most 250 characters, and closes the form.
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                If VariablesKit.LogEnabled = True Then
                    Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/предметы)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                Me.Close()
            End Try

        ElseIf TabCntrlOneOU.SelectedIndex = 0 Then
            If FirstSearch <> True Then 'при первом обращении таблица уже обновлена, неуачто при котором обновлять ее снова
                Exit Sub
            End If
            FirstSearch = False
            TipOtcheta = "parallel"
            Dim CmdToMs_OuPotrb As New MySqlCommand("SELECT `OtchtPotrbParallel`.`parallel`," &
                        "`OtchtPotrbParallel`.`prdmtname`," &
                        "`OtchtPotrbParallel`.`klvis`," &
                        "`OtchtPotrbParallel`.`klvmin`," &
                        "`OtchtPotrbParallel`.`klvnew` " &
                        "FROM `OtchtPotrbParallel` WHERE `OtchtPotrbParallel`.`cardid`=" & vCardID & " And " &
                        "(`OtchtPotrbParallel`.`datecreate` BETWEEN " & ReqTimeInterval & ")", JobConStr)
            Dim DAtptr_OuPotrb As New MySqlDataAdapter(CmdToMs_OuPotrb)
            DT_PotrebParallelOne = New DataTable
            Try
                DAtptr_OuPotrb.Fill(DT_PotrebParallelOne)
                DGV_OneOuParallel.DataSource = DT_PotrebParallelOne
                DGV_OneOuParallel.Visible = True
                DGV_OneOuParallel.Enabled = True
                ' In this grade branch, DGVOneOuParallelExt runs straight after binding and again
                ' when rows exist. The empty check comes after the first run.
                DGVOneOuParallelExt()
                If DGV_OneOuParallel.Rows.Count <= 0 Then
                    DGV_OneOuParallel.Visible = False
                    Dim MsgTable As MsgBoxResult = MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие более старых отчетов." & vbNewLine &
                                                       "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    If MsgTable = MsgBoxResult.Yes Then
                        'устанавливаем значения команды поиска старых отчетов
                        SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtPotrbParallel`.`datecreate` FROM `OtchtPotrbParallel` WHERE `OtchtPotrbParallel`.`cardid`=" & vCardID, JobConStr)
                        SearchDateOldOtchet()
                    End If
                Else
                    DGV_OneOuParallel.Visible = True
                    DGVOneOuParallelExt()
                End If

            Catch ex As Exception
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                If VariablesKit.LogEnabled = True Then
                    Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/параллели)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                Me.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' For the all-schools report, switching tabs only sets the title and report type. No query is
    ''' run here.
    ''' </summary>
    Private Sub TabCntrlAllOU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCntrlAllOU.SelectedIndexChanged
        If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
        If TabCntrlAllOU.SelectedIndex = 0 Then 'сводка по параллелям
            LblNameForm.Text = "Текущая потребность (сводка по параллелям)"
            TipOtcheta = "parallel"
            If FirstSearch <> True Then 'при первом обращении таблица уже обновлена, неуачто при котором обновлять ее снова
                Exit Sub
            End If
        ElseIf TabCntrlAllOU.SelectedIndex = 1 Then  'сводка по предметам
            LblNameForm.Text = "Текущая потребность (сводка по предметам)"
            TipOtcheta = "predmety"
            If FirstSearch <> True Then 'при первом обращении таблица уже обновлена, неуачто при котором обновлять ее снова
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The card list is queried whether or not ServerOk is set; in either case only the visible
    ''' panel differs. A failed query is logged, closes the connection if open, and closes the form.
    ''' </summary>
    Private Sub FormOtchtPotrebnostOtherOU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If VariablesKit.LogEnabled Then
            Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(vbCrLf & TimeString & "  FormOtchtPotrebnostOtherOU start loading...")
            End Using
        End If
        ' The menu item stays disabled while this form is open; FormClosed enables it again.
        My.Forms.FormGeneral.mnuPotrebnostOtherOU.Enabled = False
        PanHlpIhfo.Enabled = False
        PanHlpIhfo.Visible = False
        If Not VariablesKit.ServerOk Then
            PanHlpIhfo.Visible = True
            PanHlpIhfo.Enabled = True
        Else
            PanBiblioCard.Visible = True
            PanBiblioCard.Enabled = True
        End If
        ' The column order of this query sets the cell indexes used in the rest of the form. Index
        ' 0 (idcard) feeds vCardID and ArrCardID, and index 2 (shortname) feeds the titles and
        ' ArrNameOU. Indexes 3 and 4 are the reception phone and e-mail, and 5 to 7 the
        ' librarian's name, phone and mail. ProcExcelHdrCreate writes indexes 3 to 7 into header
        ' rows 3 and 4.
        Dim cmd As New MySqlCommand("SELECT `BiblioCard`.`idcard`,`BiblioCard`.`clientid`,`Clients`.`shortname`,`Clients`.`phone1`,`Clients`.`email`,`BiblioCard`.`bibzavfio`,`BiblioCard`.`bibzavphone`,`BiblioCard`.`bibzavmail` FROM `BiblioCard` INNER JOIN `Clients` ON `BiblioCard`.`clientid`=`Clients`.`idclient` ORDER BY `Clients`.`shortname`", VariablesKit.JobConStr)
        DT_BiblioCard = New DataTable
        Try
            Call New MySqlDataAdapter(cmd).Fill(DT_BiblioCard)
            DGV_BiblioCard.DataSource = DT_BiblioCard
            DGVBiblioCardExt()
            ' With no cards, the grid is hidden and all three action buttons are disabled, so
            ' neither a report nor a period can be started.
            If DGV_BiblioCard.Rows.Count <= 0 Then
                DGV_BiblioCard.Visible = False
                BttOtchetOneOU.Enabled = False
                BttOtchetAllOu.Enabled = False
                BttDateIntervalSelect.Enabled = False
            Else
                LblOuKolvo.Text = "Участников системы:   " & CStr(DGV_BiblioCard.Rows.Count)
                ' Making the first row current raises SelectionChanged, which sets vCardID.
                DGV_BiblioCard.CurrentCell = DGV_BiblioCard.Rows(0).Cells(2)
                ' DGVBiblioCardExt runs a second time, after the first row has been made current.
                DGVBiblioCardExt()
                DGV_BiblioCard.Visible = True
            End If
            LblNameForm.Text = "Отчеты по текущей потребности - образовательные учреждения"
        Catch ex As Exception
            If VariablesKit.LogEnabled Then
                Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось получить данные библиотекарей..." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
            Close()
        End Try
        ' TimeIntervalCreate sits after the Try block, so ReqTimeInterval is filled before any
        ' report query reads it. The call also happens when the load failed and Close was
        ' requested.
        TimeIntervalCreate()
    End Sub

    Private Sub FormOtchtPotrebnostOtherOU_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The open flag is set in Shown, after Load has finished, and the success line is logged
        ' only at this point.
        FormOtchtPotrebAllOpen = True
        If VariablesKit.LogEnabled Then
            Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormOtchtPotrebnostOtherOU Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub DGV_BiblioCard_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_BiblioCard.CellContentDoubleClick
        ' Pending window messages are processed before the button's click is raised. A double
        ' click on a card then opens the single-school report through the button's own handler,
        ' with whatever caption it currently has.
        Application.DoEvents()
        BttOtchetOneOU.PerformClick()
    End Sub

    Private Sub DGV_BiblioCard_MouseEnter(sender As Object, e As EventArgs) Handles DGV_BiblioCard.MouseEnter
        ' Taking focus on mouse entry lets the grid under the pointer receive wheel scrolling
        ' without a click first.
        DGV_BiblioCard.Focus()
    End Sub

    ''' <summary>
    ''' One selected row names the school of the single report (vCardID); several selected rows give
    ''' the schools of the summary (ArrCardID, ArrNameOU, in grid order) and enable its button.
    ''' </summary>
    Private Sub DGV_BiblioCard_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_BiblioCard.SelectionChanged
        If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
        ' With one row selected, only vCardID changes. ArrCardID keeps its last contents, but the
        ' summary button is turned off.
        If DGV_BiblioCard.SelectedRows.Count = 1 Then
            vCardID = CInt(DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(0).Value)
            BttOtchetAllOu.Enabled = False
        End If
        If DGV_BiblioCard.SelectedRows.Count > 1 Then
            ' ReDim without Preserve drops the previous arrays, so a smaller selection fully
            ' replaces the old list.
            ReDim ArrCardID(DGV_BiblioCard.SelectedRows.Count - 1)
            ReDim ArrNameOU(DGV_BiblioCard.SelectedRows.Count - 1)
            Dim idx As Integer = 0
            ' Walking all rows and testing Selected keeps grid order. For example, if rows 1, 4
            ' and 7 are selected, ArrCardID gets their three ids in that order and idx ends at 3.
            For rowIdx As Integer = 0 To DGV_BiblioCard.Rows.Count - 1
                If DGV_BiblioCard.Rows(rowIdx).Selected Then
                    ArrCardID(idx) = CInt(DGV_BiblioCard.Rows(rowIdx).Cells(0).Value)
                    ArrNameOU(idx) = CStr(DGV_BiblioCard.Rows(rowIdx).Cells(2).Value)
                    idx += 1
                End If
            Next
            BttOtchetAllOu.Enabled = True
        End If
    End Sub

    Private Sub DGV_AllOuParallel_MouseEnter(sender As Object, e As EventArgs) Handles DGV_AllOuParallel.MouseEnter
        DGV_AllOuParallel.Focus()
    End Sub

    Private Sub DGV_AllOuPredmet_MouseEnter(sender As Object, e As EventArgs) Handles DGV_AllOuPredmet.MouseEnter
        DGV_AllOuPredmet.Focus()
    End Sub

    Private Sub DGV_OneOuParallel_MouseEnter(sender As Object, e As EventArgs) Handles DGV_OneOuParallel.MouseEnter
        DGV_OneOuParallel.Focus()
    End Sub

    Private Sub DGV_OneOuPredmet_MouseEnter(sender As Object, e As EventArgs) Handles DGV_OneOuPredmet.MouseEnter
        DGV_OneOuPredmet.Focus()
    End Sub

    ''' <summary>
    ''' The caption is the state, as in FormOtchtObespechOtherOU. The report opens on the grade tab
    ''' and loads it here; the subject tab loads on its first visit (FirstSearch).
    ''' </summary>
    Private Sub BttOtchetOneOU_Click(sender As Object, e As EventArgs) Handles BttOtchetOneOU.Click
        ' The caption tested here must match the text set in both branches exactly, spaces
        ' included, or neither branch runs.
        Select Case BttOtchetOneOU.Text
            Case "ОТЧЕТ   УЧРЕЖДЕНИЯ"
                If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
                AllOrOneOU = "OneOuOtchet"
                ' Opening always starts on the grade report. The subject report is loaded later
                ' from TabCntrlOneOU_SelectedIndexChanged.
                TipOtcheta = "parallel"
                BttGoToExcl.Visible = True
                BttGoToExcl.Enabled = True
                LblNameForm.Text = "Текущая потребность (по параллелям): " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
                PanBiblioCard.Enabled = False
                PanBiblioCard.Visible = False
                PanOtchetOneOu.Visible = True
                PanOtchetOneOu.Enabled = True
                BttOtchetAllOu.Enabled = False
                BttOtchetOneOU.Text = "НАЗАД"
                ' This load binds vCardID as the @cardid parameter. The period is still inserted
                ' as text from ReqTimeInterval.
                Dim CmdToMs_OuPotrb As New MySqlCommand("SELECT `OtchtPotrbParallel`.`parallel`,`OtchtPotrbParallel`.`prdmtname`,`OtchtPotrbParallel`.`klvis`,`OtchtPotrbParallel`.`klvmin`,`OtchtPotrbParallel`.`klvnew` " &
                        "FROM `OtchtPotrbParallel` WHERE `OtchtPotrbParallel`.`cardid`=@cardid And (`OtchtPotrbParallel`.`datecreate` BETWEEN " & ReqTimeInterval & ")", JobConStr)
                CmdToMs_OuPotrb.Parameters.AddWithValue("@cardid", vCardID)
                DT_PotrebParallelOne = New DataTable
                Try
                    Call New MySqlDataAdapter(CmdToMs_OuPotrb).Fill(DT_PotrebParallelOne)
                    DGV_OneOuParallel.DataSource = DT_PotrebParallelOne
                    If DGV_OneOuParallel.Rows.Count <= 0 Then
                        DGV_OneOuParallel.Visible = False
                        If MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие более старых отчетов." & vbNewLine &
                                  "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then
                            ' The search command is built the same way as in the tab handler. It
                            ' lists this school's grade report creation times for
                            ' SearchDateOldOtchet.
                            SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtPotrbParallel`.`datecreate` FROM `OtchtPotrbParallel` WHERE `OtchtPotrbParallel`.`cardid`=" & vCardID, JobConStr)
                            SearchDateOldOtchet()
                        End If
                    Else
                        DGV_OneOuParallel.Visible = True
                        DGV_OneOuParallel.Enabled = True
                        ' Grid columns are set up only when rows came back. An empty result leaves
                        ' the grid hidden.
                        DGVOneOuParallelExt()
                    End If
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/параллели)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
            Case "НАЗАД"
                ' Going back hides both single-school grids, so the next opening shows only what
                ' it loads.
                DGV_OneOuParallel.Visible = False
                DGV_OneOuPredmet.Visible = False
                LblNameForm.Text = "Отчеты по текущей потребности - образовательные учреждения"
                PanBiblioCard.Enabled = True
                PanBiblioCard.Visible = True
                PanOtchetOneOu.Enabled = False
                PanOtchetOneOu.Visible = False
                BttOtchetAllOu.Enabled = False
                BttOtchetOneOU.Text = "ОТЧЕТ   УЧРЕЖДЕНИЯ"
                BttGoToExcl.Visible = False
                BttGoToExcl.Enabled = False
                ' Setting index 0 raises SelectedIndexChanged when the subject tab was in view.
                ' FirstSearch is reset only after that, so the next opening starts with the flag
                ' set.
                TabCntrlOneOU.SelectedIndex = 0
                FirstSearch = True
                AllOrOneOU = ""
                TipOtcheta = ""
                ' The period is rebuilt after every report. Per BttDateSetOk_Click, a month chosen
                ' there survives this call because SetTimeStop is set.
                TimeIntervalCreate()
        End Select
    End Sub

    ''' <summary>
    ''' The summary of the schools selected in the card list (ArrCardID): their reports of the period
    ''' added up per grade and subject, and per subject over the grades.
    ''' </summary>
    Private Sub BttOtchetAllOu_Click(sender As Object, e As EventArgs) Handles BttOtchetAllOu.Click
        Select Case BttOtchetAllOu.Text
            Case "СВОДНЫЙ   ОТЧЕТ   МО"
                If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
                AllOrOneOU = "AllOuOtchet"
                TipOtcheta = "parallel"
                PanBiblioCard.Enabled = False
                PanBiblioCard.Visible = False
                PanOtchetAllOU.Visible = True
                PanOtchetAllOU.Enabled = True
                TabCntrlAllOU.SelectedIndex = 0
                LblNameForm.Text = "Текущая потребность (сводка по параллелям)"
                BttOtchetOneOU.Enabled = False
                BttOtchetAllOu.Text = "НАЗАД"
                ' InCards holds one placeholder per selected card; three cards give "@c0,@c1,@c2".
                ' The loop below binds ArrCardID(i) to each placeholder, so the list length and
                ' the parameter count always agree.
                Dim InCards As String = String.Join(",", ArrCardID.Select(Function(c, i) "@c" & i))
                ' The command holds two SELECT statements separated by a semicolon. The first sums
                ' the three counts per grade and subject. CAST orders the grades as numbers, so
                ' "10" comes after "9" instead of after "1". The second sums kl00 to kl12 per
                ' subject across all chosen schools.
                Dim CmdAll As New MySqlCommand("SELECT `parallel`,`prdmtname`,SUM(`klvis`) AS `klvis`,SUM(`klvmin`) AS `klvmin`,SUM(`klvnew`) AS `klvnew` FROM `OtchtPotrbParallel` " &
                        "WHERE `cardid` IN (" & InCards & ") And (`datecreate` BETWEEN " & ReqTimeInterval & ") GROUP BY `parallel`,`prdmtname` ORDER BY CAST(`parallel` AS UNSIGNED),`prdmtname`;" &
                        "SELECT `prdmtname`,SUM(`kl00`) AS `kl00`,SUM(`kl01`) AS `kl01`,SUM(`kl02`) AS `kl02`,SUM(`kl03`) AS `kl03`,SUM(`kl04`) AS `kl04`,SUM(`kl05`) AS `kl05`,SUM(`kl06`) AS `kl06`," &
                        "SUM(`kl07`) AS `kl07`,SUM(`kl08`) AS `kl08`,SUM(`kl09`) AS `kl09`,SUM(`kl10`) AS `kl10`,SUM(`kl11`) AS `kl11`,SUM(`kl12`) AS `kl12` FROM `OtchtPotrbPredmet` " &
                        "WHERE `cardid` IN (" & InCards & ") And (`datecreate` BETWEEN " & ReqTimeInterval & ") GROUP BY `prdmtname` ORDER BY `prdmtname`", JobConStr)
                For i As Integer = 0 To ArrCardID.Length - 1
                    CmdAll.Parameters.AddWithValue("@c" & i, ArrCardID(i))
                Next
                Dim DS_All As New DataSet
                Try
                    ' Filling a DataSet gives one table per statement in order, so Tables(0) is
                    ' the grade summary and Tables(1) is the subject summary.
                    Call New MySqlDataAdapter(CmdAll).Fill(DS_All)
                    DT_PotrebParallelAll = DS_All.Tables(0)
                    DT_PotrebPredmtAll = DS_All.Tables(1)
                    DGV_AllOuParallel.DataSource = DT_PotrebParallelAll
                    DGV_AllOuPredmet.DataSource = DT_PotrebPredmtAll
                    ' Only the grade summary gets its column setup routine. For the subject
                    ' summary, only the first column is set to fill the spare width.
                    DGVAllOuParallelExt()
                    DGV_AllOuPredmet.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные сводного отчета (потребность)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
            ' Going back restores the card list and both captions and clears the mode and report
            ' type. It does not change FirstSearch or the summary tab index.
            Case "НАЗАД"
                PanBiblioCard.Enabled = True
                PanBiblioCard.Visible = True
                PanOtchetAllOU.Enabled = False
                PanOtchetAllOU.Visible = False
                LblNameForm.Text = "Отчеты по текущей потребности - образовательные учреждения"
                BttOtchetOneOU.Enabled = True
                BttOtchetAllOu.Text = "СВОДНЫЙ   ОТЧЕТ   МО"
                AllOrOneOU = ""
                TipOtcheta = ""
                TimeIntervalCreate()
        End Select
    End Sub

    Private Sub BttDateSelectClose_Click(sender As Object, e As EventArgs) Handles BttDateSelectClose.Click
        ' The close button goes through the ESC handler, so both ways out of the date list share
        ' one reset.
        BttDateSelectESC.PerformClick()
    End Sub

    Private Sub BttDateSelectESC_Click(sender As Object, e As EventArgs) Handles BttDateSelectESC.Click
        ' Leaving the date list this way keeps ReqTimeInterval as it was, so the table in view
        ' stays on its earlier period.
        PanDateSelect.Enabled = False
        PanDateSelect.Visible = False
        TabCntrlOneOU.Enabled = True
        TabCntrlAllOU.Enabled = True
        If AllOrOneOU = "OneOuOtchet" Then
            BttOtchetOneOU.Enabled = True
        ElseIf AllOrOneOU = "AllOuOtchet" Then
            BttOtchetAllOu.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The period is set on the card list, before a report is opened.
    ''' </summary>
    Private Sub PanBiblioCard_EnabledChanged(sender As Object, e As EventArgs) Handles PanBiblioCard.EnabledChanged
        ' The period button follows the card panel's Enabled state. Opening either report disables
        ' the panel and, with it, this button.
        BttDateIntervalSelect.Enabled = PanBiblioCard.Enabled
    End Sub

    Private Sub BttDateIntervalSelect_Click(sender As Object, e As EventArgs) Handles BttDateIntervalSelect.Click
        ' Both report buttons stay off while the month panel is open; BttDateSetESC_Click turns
        ' them back on.
        BttOtchetOneOU.Enabled = False
        BttOtchetAllOu.Enabled = False
        PanDateSet.Visible = True
        PanDateSet.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets the period from the first day of the chosen month to now, as TimeIntervalCreate does for
    ''' the current month; SetTimeStop then keeps it when a report is left.
    ''' </summary>
    Private Sub BttDateSetOk_Click(sender As Object, e As EventArgs) Handles BttDateSetOk.Click
        ' ProcMonthNum runs before vMonthSelect is read into the period text.
        ProcMonthNum()
        ' Val reads the leading number of the year box, and CInt and CStr turn it back into text.
        ' For example, "2023" stays "2023", while an empty box gives "0".
        Dim vYearSelect As String = CStr(CInt(Val(CmbBoxYearSelect.Text)))
        ' For month 03 of 2023 this gives '2023-03-01 00:00:00' And now(). The upper end is the
        ' database server's now(), evaluated again each time a report query runs.
        ReqTimeInterval = "'" & vYearSelect & "-" & vMonthSelect & "-01 00:00:00' And now()"
        ' The label's end time comes from the client clock at the moment of choice, while the
        ' query's end is the server time at each run.
        LblPeriodSelected.Text = "Период выборки отчетов:  с 01." & vMonthSelect & "." & vYearSelect & " 00:00:00  по  " & Now.ToString
        SetTimeStop = True
        ' The panel is closed through the ESC handler, which also turns the report buttons back
        ' on.
        BttDateSetESC.PerformClick()
    End Sub

    Private Sub BttDateSetClose_Click(sender As Object, e As EventArgs) Handles BttDateSetClose.Click
        BttDateSetESC.PerformClick()
    End Sub

    Private Sub BttDateSetESC_Click(sender As Object, e As EventArgs) Handles BttDateSetESC.Click
        PanDateSet.Enabled = False
        PanDateSet.Visible = False
        BttOtchetOneOU.Enabled = True
        ' The summary button comes back only with more than one row selected, the same rule
        ' DGV_BiblioCard_SelectionChanged applies.
        BttOtchetAllOu.Enabled = DGV_BiblioCard.SelectedRows.Count > 1
    End Sub
End Class
