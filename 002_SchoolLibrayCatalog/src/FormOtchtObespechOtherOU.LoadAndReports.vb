' Loads the list of library cards with their schools, then shows either one school's textbook
' report or a summary over several selected schools, both limited to the period in
' ReqTimeInterval. Form-level state links the handlers: SelectionChanged fills vCardID or
' ArrCardID and ArrNameOU, and the report buttons read them. The caption of each report button
' decides whether a click opens a report or goes back to the list. AllOrOneOU and TipOtcheta
' record the open mode and report kind. The date panel's OK handler reads them to reload a grid
' for one chosen day.
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.IO

Partial Public Class FormOtchtObespechOtherOU
    Inherits System.Windows.Forms.Form

    Private Sub FormOtchtObespechOtherOU_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' The form has no title bar of its own, so a mouse move with the left button held is
        ' forwarded to the form's own WndProc as a synthetic message. Capture is then released so
        ' the form does not keep holding the mouse.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim msg As Message = Message.Create(Me.Handle, 161, New IntPtr(2), New IntPtr(0))
        Me.WndProc(msg)
        Me.Capture = False
    End Sub

    Private Sub FormOtchtObespechOtherOU_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' MinMax is cleared whenever the window comes back to the normal state, whatever caused
        ' the change.
        If WindowState = FormWindowState.Normal Then MinMax = False
    End Sub

    Private Sub FormOtchtObespechOtherOU_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Me.MouseDoubleClick
        ' A double-click on the form's own surface acts exactly like a click on the window-state
        ' button.
        BttWinState.PerformClick()
    End Sub

    Private Sub FormOtchtObespechOtherOU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If VariablesKit.LogEnabled Then
            Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(vbCrLf & TimeString & "  FormOtchtObespechOtherOU start loading...")
            End Using
        End If
        ' The main form's menu entry for this form is disabled at the start of loading, so it
        ' cannot be used to open this form again.
        My.Forms.FormGeneral.mnuObespechOtherOU.Enabled = False
        PanHlpIhfo.Enabled = False
        PanHlpIhfo.Visible = False
        ' With no server only the help panel is made visible, but the card query below still runs,
        ' and a failure there closes the form.
        If Not VariablesKit.ServerOk Then
            PanHlpIhfo.Visible = True
            PanHlpIhfo.Enabled = True
        Else
            PanBiblioCard.Visible = True
            PanBiblioCard.Enabled = True
        End If
        ' Column order matters to other handlers: cell 0 is idcard, read as the card id, and cell
        ' 2 is the school's short name, shown in titles and stored in ArrNameOU. Rows are sorted
        ' by that short name.
        Dim cmd As New MySqlCommand("SELECT `BiblioCard`.`idcard`,`BiblioCard`.`clientid`,`Clients`.`shortname`,`Clients`.`phone1`,`Clients`.`email`,`BiblioCard`.`bibzavfio`,`BiblioCard`.`bibzavphone`,`BiblioCard`.`bibzavmail` FROM `BiblioCard` INNER JOIN `Clients` ON `BiblioCard`.`clientid`=`Clients`.`idclient`ORDER BY `Clients`.`shortname`", VariablesKit.JobConStr)
        Dim adapter As New MySqlDataAdapter(cmd)
        DT_BiblioCard = New DataTable
        Try
            adapter.Fill(DT_BiblioCard)
            DGV_BiblioCard.DataSource = DT_BiblioCard
            DGVBiblioCardExt()
            ' An empty card list hides the grid and disables all three report buttons, so no
            ' report can be started without at least one card.
            If DGV_BiblioCard.Rows.Count <= 0 Then
                DGV_BiblioCard.Visible = False
                BttOtchetOneOU.Enabled = False
                BttOtchetAllOu.Enabled = False
                BttDateIntervalSelect.Enabled = False
            Else
                LblOuKolvo.Text = "Участников системы:   " & CStr(DGV_BiblioCard.Rows.Count)
                ' Making the short-name cell of the first row current gives the grid a current
                ' row, which both report buttons require before they do anything.
                DGV_BiblioCard.CurrentCell = DGV_BiblioCard.Rows(0).Cells(2)
                DGVBiblioCardExt()
                DGV_BiblioCard.Visible = True
            End If
            LblNameForm.Text = "Отчеты по книгообеспеченности - образовательные учреждения"
        Catch ex As Exception
            If VariablesKit.LogEnabled Then
                Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                    sw.WriteLine(TimeString & "  Не удалось получить данные библиотекарей..." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            ' Close() does not leave this method, so it is left explicitly. TimeIntervalCreate and
            ' the open flag below do not run after a failed load.
            If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
            Close()
            Exit Sub
        End Try
        ' TimeIntervalCreate is reached only after a successful load; the report queries insert
        ' ReqTimeInterval directly after BETWEEN.
        TimeIntervalCreate()
        ' The open flag is set only here, after the list has loaded, so a failed load never marks
        ' the form as open.
        VariablesKit.FormOtchtObesphAllOpen = True
        If VariablesKit.LogEnabled Then
            Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                sw.WriteLine(TimeString & "  FormOtchtObespechOtherOU Load - Ok.")
            End Using
        End If
    End Sub

    Private Sub DGV_BiblioCard_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_BiblioCard.CellContentDoubleClick
        Application.DoEvents()
        ' A double-click goes through the button's own handler, so its result follows the mode
        ' that the button caption is in at that moment.
        BttOtchetOneOU.PerformClick()
    End Sub

    Private Sub DGV_BiblioCard_MouseEnter(sender As Object, e As EventArgs) Handles DGV_BiblioCard.MouseEnter
        ' Giving focus on mouse entry lets the wheel scroll this grid without a click first; the
        ' report grids below do the same.
        DGV_BiblioCard.Focus()
    End Sub

    Private Sub DGV_BiblioCard_SelectionChanged(sender As Object, e As EventArgs) Handles DGV_BiblioCard.SelectionChanged
        Dim idx As Integer
        ' With no current row, vCardID and both arrays keep their values from the last selection.
        If DGV_BiblioCard.CurrentRow Is Nothing Then
        Else
            ' A single selected row sets vCardID from idcard and disables the summary, which is
            ' enabled only for two or more selected rows.
            If DGV_BiblioCard.SelectedRows.Count = 1 Then
                vCardID = CInt(DGV_BiblioCard.SelectedRows(0).Cells(0).Value)
                BttOtchetAllOu.Enabled = False
            End If
            ' With several rows, vCardID is left unchanged. The arrays are sized to the selection
            ' count and filled in grid order rather than click order, so ArrCardID(i) and
            ' ArrNameOU(i) always describe the same row. For example, if rows 1, 3 and 4 are
            ' selected, they land at indexes 0, 1 and 2.
            If DGV_BiblioCard.SelectedRows.Count > 1 Then
                ReDim ArrCardID(DGV_BiblioCard.SelectedRows.Count - 1)
                ReDim ArrNameOU(DGV_BiblioCard.SelectedRows.Count - 1)
                idx = 0
                For rowIdx As Integer = 0 To DGV_BiblioCard.Rows.Count - 1
                    If DGV_BiblioCard.Rows(rowIdx).Selected Then
                        ArrCardID(idx) = CInt(DGV_BiblioCard.Rows(rowIdx).Cells(0).Value)
                        ArrNameOU(idx) = CStr(DGV_BiblioCard.Rows(rowIdx).Cells(2).Value)
                        idx += 1
                    End If
                Next
                BttOtchetAllOu.Enabled = True
            End If
        End If
    End Sub

    Private Sub DGV_AllOuLine_MouseEnter(sender As Object, e As EventArgs) Handles DGV_AllOuLine.MouseEnter
        DGV_AllOuLine.Focus()
    End Sub

    Private Sub DGV_AllOuPredmet_MouseEnter(sender As Object, e As EventArgs) Handles DGV_AllOuPredmet.MouseEnter
        DGV_AllOuPredmet.Focus()
    End Sub

    Private Sub DGV_OneOuLine_MouseEnter(sender As Object, e As EventArgs) Handles DGV_OneOuLine.MouseEnter
        DGV_OneOuLine.Focus()
    End Sub

    Private Sub DGV_OneOuPredmet_MouseEnter(sender As Object, e As EventArgs) Handles DGV_OneOuPredmet.MouseEnter
        DGV_OneOuPredmet.Focus()
    End Sub

    Private Sub BttOtchetOneOU_Click(sender As Object, e As EventArgs) Handles BttOtchetOneOU.Click
        Dim adapter As MySqlDataAdapter
        Dim cmd As MySqlCommand
        Dim answer As MsgBoxResult
        ' The caption acts as the mode switch and must match these literals exactly, including the
        ' three spaces; changing the text in the designer stops the report from opening.
        Select Case BttOtchetOneOU.Text
            Case "ОТЧЕТ   УЧРЕЖДЕНИЯ"
                If DGV_BiblioCard.CurrentRow Is Nothing Then
                    Exit Sub
                End If
                AllOrOneOU = "OneOuOtchet"
                TipOtcheta = "linebook"
                BttGoToExcl.Visible = True
                BttGoToExcl.Enabled = True
                LblNameForm.Text = CStr("Отчеты по книгообеспеченности - отчет выбранного ОУ: " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value)
                PanBiblioCard.Enabled = False
                PanBiblioCard.Visible = False
                PanOtchetOneOu.Visible = True
                PanOtchetOneOu.Enabled = True
                BttOtchetAllOu.Enabled = False
                BttOtchetOneOU.Text = "НАЗАД"
                ' The query returns the line report of card vCardID within the period: textbook
                ' number, subject, author, class and the two counts, one row per report line.
                cmd = New MySqlCommand("SELECT `FpuServ`.`number`,`UchbPredm`.`nameprdmt`,`FpuServ`.`autor`,`FpuServ`.`klass`,`OtchtObspLine`.`kolvouchb`,`OtchtObspLine`.`kolvouchn` FROM ((`FpuServ` INNER JOIN `UchbPredm` ON `FpuServ`.`predmetid`=`UchbPredm`.`id`) INNER JOIN `OtchtObspLine` ON `OtchtObspLine`.`idprch`=`FpuServ`.`id`) WHERE `OtchtObspLine`.`cardid`=" & CStr(vCardID) & " And (`OtchtObspLine`.`datecreate` BETWEEN " & ReqTimeInterval & ")", VariablesKit.JobConStr)
                adapter = New MySqlDataAdapter(cmd)
                DT_ObespechLineOne = New DataTable
                Try
                    adapter.Fill(DT_ObespechLineOne)
                    DGV_OneOuLine.DataSource = DT_ObespechLineOne
                    ' If nothing falls in the period, the user can answer Yes to a search of
                    ' earlier periods. That answer stores in SearchOld a query for the distinct
                    ' report dates of this card. The OK handler of the date panel then reloads the
                    ' grid for the day picked.
                    If DGV_OneOuLine.Rows.Count <= 0 Then
                        DGV_OneOuLine.Visible = False
                        answer = MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие отчетов за другие периоды." & vbCrLf & "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
                        If answer = MsgBoxResult.Yes Then
                            SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtObspLine`.`datecreate` FROM `OtchtObspLine` WHERE `OtchtObspLine`.`cardid`=" & CStr(vCardID), VariablesKit.JobConStr)
                            TipOtcheta = "linebook"
                            SearchDateOldOtchet()
                        End If
                    Else
                        DGV_OneOuLine.Visible = True
                        DGVOneOuLineExt()
                    End If
                Catch ex As Exception
                    ' On failure the shared connection is closed if it is open, the first 250
                    ' characters of the error are logged, and the form is closed.
                    If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (обеспеченность/линейный по книгам)..." & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
            ' Going back clears the mode and the report kind and sets FirstSearch. It also
            ' rebuilds the period with TimeIntervalCreate, so a single day picked from older
            ' reports does not carry over to the next report.
            Case "НАЗАД"
                DGV_OneOuLine.Visible = False
                LblNameForm.Text = "Отчеты по книгообеспеченности - образовательные учреждения"
                PanBiblioCard.Enabled = True
                PanBiblioCard.Visible = True
                PanOtchetOneOu.Enabled = False
                PanOtchetOneOu.Visible = False
                ' The summary stays disabled here; the selection handler enables it again once
                ' more than one row is selected.
                BttOtchetAllOu.Enabled = False
                BttOtchetOneOU.Text = "ОТЧЕТ   УЧРЕЖДЕНИЯ"
                BttGoToExcl.Visible = False
                BttGoToExcl.Enabled = False
                TabCntrlOneOU.SelectedIndex = 0
                FirstSearch = True
                AllOrOneOU = ""
                TipOtcheta = ""
                TimeIntervalCreate()
        End Select
    End Sub

    ''' <summary>
    ''' The summary of the schools selected in the card list (ArrCardID): their line reports of the
    ''' period added up per textbook, and the subject percentages averaged over the schools that
    ''' gave them (254 means no value).
    ''' </summary>
    Private Sub BttOtchetAllOu_Click(sender As Object, e As EventArgs) Handles BttOtchetAllOu.Click
        Select Case BttOtchetAllOu.Text
            Case "СВОДНЫЙ   ОТЧЕТ   МО"
                ' The summary button is enabled only by a multi-row selection, so ArrCardID
                ' normally holds at least two ids at this point.
                If DGV_BiblioCard.CurrentRow Is Nothing Then
                    Exit Sub
                End If
                AllOrOneOU = "AllOuOtchet"
                PanBiblioCard.Enabled = False
                PanBiblioCard.Visible = False
                PanOtchetAllOU.Visible = True
                PanOtchetAllOU.Enabled = True
                TabCntrlAllOU.SelectedIndex = 0
                TipOtcheta = "linebook"
                LblNameForm.Text = "Отчеты по книгообеспеченности - сводный отчет со всех ОУ МО"
                BttOtchetOneOU.Enabled = False
                BttOtchetAllOu.Text = "НАЗАД"
                ' Builds one parameter placeholder per selected card. For example, ArrCardID = {5,
                ' 9, 12} gives "@c0,@c1,@c2", and the loop below binds 5, 9 and 12 to those names.
                Dim InCards As String = String.Join(",", ArrCardID.Select(Function(c, i) "@c" & i))
                ' Each of the 17 percentage columns is averaged with 254 turned into NULL, so AVG
                ' skips it. For example, school values 80, 254 and 90 average to 85, and a column
                ' that is 254 for every school comes out NULL. The aliases keep the original
                ' column names in the same order as the 17 titles after Предмет in the subject
                ' grid.
                Dim Avg As String = String.Join(",", {"kls00", "kls01", "kls02", "kls03", "kls04", "itg0-4", "kls05", "kls06", "kls07", "kls08", "kls09", "itg5-9", "kls10", "kls11", "kls12", "itg10-12", "itgall"}.Select(Function(k) "ROUND(AVG(NULLIF(`OtchtObspPrdmt`.`" & k & "`,254))) AS `" & k & "`"))
                ' Two statements run in one command. The first sums the two counts per textbook
                ' across the selected schools by grouping on FpuServ.id. The second averages the
                ' subject percentages per subject name. Both are limited to the same cards and
                ' period.
                Dim CmdAll As New MySqlCommand("SELECT `FpuServ`.`number`,`UchbPredm`.`nameprdmt`,`FpuServ`.`autor`,`FpuServ`.`klass`,SUM(`OtchtObspLine`.`kolvouchb`) AS `kolvouchb`,SUM(`OtchtObspLine`.`kolvouchn`) AS `kolvouchn` FROM ((`FpuServ` INNER JOIN `UchbPredm` ON `FpuServ`.`predmetid`=`UchbPredm`.`id`) INNER JOIN `OtchtObspLine` ON `OtchtObspLine`.`idprch`=`FpuServ`.`id`) " &
                        "WHERE `OtchtObspLine`.`cardid` IN (" & InCards & ") And (`OtchtObspLine`.`datecreate` BETWEEN " & ReqTimeInterval & ") GROUP BY `FpuServ`.`id`,`FpuServ`.`number`,`UchbPredm`.`nameprdmt`,`FpuServ`.`autor`,`FpuServ`.`klass` ORDER BY `UchbPredm`.`nameprdmt`,`FpuServ`.`number`;" &
                        "SELECT `UchbPredm`.`nameprdmt`," & Avg & " FROM (`UchbPredm` INNER JOIN `OtchtObspPrdmt` ON `OtchtObspPrdmt`.`idprdmt`=`UchbPredm`.`id`) " &
                        "WHERE `OtchtObspPrdmt`.`cardid` IN (" & InCards & ") And (`OtchtObspPrdmt`.`datecreate` BETWEEN " & ReqTimeInterval & ") GROUP BY `UchbPredm`.`nameprdmt` ORDER BY `UchbPredm`.`nameprdmt`", VariablesKit.JobConStr)
                For i As Integer = 0 To ArrCardID.Length - 1
                    CmdAll.Parameters.AddWithValue("@c" & i, ArrCardID(i))
                Next
                Dim DS_All As New DataSet
                Try
                    ' Filling a DataSet from the two-statement command gives one table per
                    ' statement, in statement order: index 0 holds the line sums and index 1 the
                    ' subject averages.
                    Call New MySqlDataAdapter(CmdAll).Fill(DS_All)
                    DT_ObespechLineAll = DS_All.Tables(0)
                    DT_ObespechPredmtAll = DS_All.Tables(1)
                    DGV_AllOuLine.DataSource = DT_ObespechLineAll
                    DGV_AllOuPredmet.DataSource = DT_ObespechPredmtAll
                    ' Only the line grid gets its layout here; the subject grid's titles come from
                    ' its DataBindingComplete handler.
                    DGVAllOuLineExt()
                Catch ex As Exception
                    If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось получить данные сводного отчета (обеспеченность)..." & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
            Case "НАЗАД"
                PanBiblioCard.Enabled = True
                PanBiblioCard.Visible = True
                PanOtchetAllOU.Enabled = False
                PanOtchetAllOU.Visible = False
                LblNameForm.Text = "Отчеты по книгообеспеченности - образовательные учреждения"
                ' Returning to the list re-enables the single-school report and restores the
                ' summary caption. TimeIntervalCreate then discards any day chosen in the date
                ' panel.
                BttOtchetOneOU.Enabled = True
                BttOtchetAllOu.Text = "СВОДНЫЙ   ОТЧЕТ   МО"
                AllOrOneOU = ""
                TipOtcheta = ""
                TimeIntervalCreate()
        End Select
    End Sub

    ''' <summary>
    ''' The subject summary sits on a tab page not yet shown, whose bound columns Mono makes again
    ''' when the page is first shown; the titles are set whenever a binding completes.
    ''' </summary>
    Private Sub DGV_AllOuPredmet_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DGV_AllOuPredmet.DataBindingComplete
        ' The title array has 18 entries: the subject plus the 17 averaged columns. A grid with
        ' more columns than that would index past its end.
        DGV_AllOuPredmet.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        For k As Integer = 0 To DGV_AllOuPredmet.Columns.Count - 1
            DGV_AllOuPredmet.Columns(k).HeaderText = {"Предмет", "Пр 00", "Пр 01", "Пр 02", "Пр 03", "Пр 04", "НОО", "Пр 05", "Пр 06", "Пр 07", "Пр 08", "Пр 09", "ООО", "Пр 10", "Пр 11", "Пр 12", "СОО", "Итого"}(k)
        Next
    End Sub

    Private Sub BttDateSelectClose_Click(sender As Object, e As EventArgs) Handles BttDateSelectClose.Click
        ' The panel's close button behaves exactly like Esc.
        BttDateSelectESC.PerformClick()
    End Sub

    Private Sub BttDateSelectESC_Click(sender As Object, e As EventArgs) Handles BttDateSelectESC.Click
        ' Cancelling re-enables both tab controls and only the report button of the active mode,
        ' chosen by AllOrOneOU. If AllOrOneOU is empty, neither button is enabled.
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

    Private Sub BttDateSelectOk_Click(sender As Object, e As EventArgs) Handles BttDateSelectOk.Click
        PanDateSelect.Enabled = False
        PanDateSelect.Visible = False
        TabCntrlOneOU.Enabled = True
        TabCntrlAllOU.Enabled = True
        Dim dayStr, monthStr, yearStr As String
        Dim lineAdapter As MySqlDataAdapter
        Dim lineCmd As MySqlCommand
        Dim predmAdapter As MySqlDataAdapter
        Dim predmCmd As MySqlCommand
        If AllOrOneOU = "OneOuOtchet" Then
            BttOtchetOneOU.Enabled = True
        ElseIf AllOrOneOU = "AllOuOtchet" Then
            BttOtchetAllOu.Enabled = True
        End If
        ' The day, month and year are cut out of the displayed date text by position. For text
        ' laid out as dd.MM.yyyy followed by the time, Left 10 then Right 4 gives yyyy, Left 5
        ' then Right 2 gives MM, and Left 2 gives dd. A date text in another layout yields wrong
        ' parts.
        yearStr = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 10)
        yearStr = Strings.Right(yearStr, 4)
        monthStr = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 5)
        monthStr = Strings.Right(monthStr, 2)
        dayStr = Strings.Left(DgvDateSelect.CurrentCell.Value.ToString, 2)
        ' The period becomes the whole chosen day, from 00:00:00 to 23:59:59, already quoted for
        ' use after BETWEEN. It stays in force for later queries until a back button calls
        ' TimeIntervalCreate.
        Me.ReqTimeInterval = "'" & yearStr & "-" & monthStr & "-" & dayStr & " 00:00:00' And '" & yearStr & "-" & monthStr & "-" & dayStr & " 23:59:59'"
        LblPeriodSelected.Text = "Период выборки отчетов:  с " & dayStr & "." & monthStr & "." & yearStr & " 00:00:00  по  " & dayStr & "." & monthStr & "." & yearStr & " 23:59:59"
        ' TipOtcheta decides which single-school grid is reloaded; any other value reloads
        ' nothing.
        Select Case TipOtcheta
            Case "linebook"
                ' This is the same line-report query as the single-school report, now run for the
                ' chosen day.
                lineCmd = New MySqlCommand("SELECT `FpuServ`.`number`,`UchbPredm`.`nameprdmt`,`FpuServ`.`autor`,`FpuServ`.`klass`,`OtchtObspLine`.`kolvouchb`,`OtchtObspLine`.`kolvouchn` FROM ((`FpuServ` INNER JOIN `UchbPredm` ON `FpuServ`.`predmetid`=`UchbPredm`.`id`) INNER JOIN `OtchtObspLine` ON `OtchtObspLine`.`idprch`=`FpuServ`.`id`) WHERE `OtchtObspLine`.`cardid`=" & CStr(vCardID) & " And (`OtchtObspLine`.`datecreate` BETWEEN " & ReqTimeInterval & ")", VariablesKit.JobConStr)
                lineAdapter = New MySqlDataAdapter(lineCmd)
                DT_ObespechLineOne = New DataTable
                Try
                    lineAdapter.Fill(DT_ObespechLineOne)
                    DGV_OneOuLine.DataSource = DT_ObespechLineOne
                    DGV_OneOuLine.Visible = True
                    DGV_OneOuLine.Enabled = True
                    DGVOneOuLineExt()
                Catch ex As Exception
                    If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/параллели)..." & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
            Case "predmety"
                ' This query returns the per-subject percentages of card vCardID: the subject name
                ' followed by the same 17 columns that the summary averages.
                predmCmd = New MySqlCommand("SELECT `UchbPredm`.`nameprdmt`,`OtchtObspPrdmt`.`kls00`,`OtchtObspPrdmt`.`kls01`,`OtchtObspPrdmt`.`kls02`,`OtchtObspPrdmt`.`kls03`,`OtchtObspPrdmt`.`kls04`,`OtchtObspPrdmt`.`itg0-4`,`OtchtObspPrdmt`.`kls05`,`OtchtObspPrdmt`.`kls06`,`OtchtObspPrdmt`.`kls07`,`OtchtObspPrdmt`.`kls08`,`OtchtObspPrdmt`.`kls09`,`OtchtObspPrdmt`.`itg5-9`,`OtchtObspPrdmt`.`kls10`,`OtchtObspPrdmt`.`kls11`,`OtchtObspPrdmt`.`kls12`,`OtchtObspPrdmt`.`itg10-12`,`OtchtObspPrdmt`.`itgall` FROM (`UchbPredm` INNER JOIN `OtchtObspPrdmt` ON `OtchtObspPrdmt`.`idprdmt`=`UchbPredm`.`id`) WHERE `OtchtObspPrdmt`.`cardid`=" & CStr(vCardID) & " And (`OtchtObspPrdmt`.`datecreate` BETWEEN " & ReqTimeInterval & ")", VariablesKit.JobConStr)
                predmAdapter = New MySqlDataAdapter(predmCmd)
                DT_ObespechPredmtOne = New DataTable
                Try
                    predmAdapter.Fill(DT_ObespechPredmtOne)
                    DGV_OneOuPredmet.DataSource = DT_ObespechPredmtOne
                    DGV_OneOuPredmet.Visible = True
                    DGV_OneOuPredmet.Enabled = True
                    DGVOneOuPredmtExt()
                Catch ex As Exception
                    If VariablesKit.JobConStr.State = ConnectionState.Open Then VariablesKit.JobConStr.Close()
                    If VariablesKit.LogEnabled Then
                        Using sw As New StreamWriter(VariablesKit.LogFilePth, True, Encoding.UTF8)
                            sw.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/предметы)..." & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Close()
                End Try
                ' After binding, any cell equal to 254 is shown empty. Comparing the subject text
                ' in column 0 with a number fails, and that exception, like any other for a cell,
                ' is swallowed, so the loop moves on to the next cell.
                For rowIdx As Integer = 0 To DGV_OneOuPredmet.RowCount - 1
                    For colIdx As Integer = 0 To 17
                        Try
                            If DGV_OneOuPredmet.Rows(rowIdx).Cells(colIdx).Value = 254 Then DGV_OneOuPredmet.Rows(rowIdx).Cells(colIdx).Value = DBNull.Value
                        Catch ex As Exception
                        End Try
                    Next
                Next
        End Select
    End Sub
End Class
