Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormOtchtPotrebnostOtherOU
    Inherits System.Windows.Forms.Form

    Private Sub BttDateSelectOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttDateSelectOk.Click
        'закрыли панель выбора периода
        PanDateSelect.Enabled = False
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

        ' TipOtcheta is set by the tab handlers, so only the table of the tab in view is reloaded
        ' for the chosen date.
        Select Case TipOtcheta
            Case "parallel"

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
                    ' The grid is bound before the column setup routine runs, so that routine
                    ' works on the loaded columns.
                    DGV_OneOuParallel.DataSource = DT_PotrebParallelOne
                    DGV_OneOuParallel.Visible = True
                    DGV_OneOuParallel.Enabled = True
                    DGVOneOuParallelExt()

                Catch ex As Exception
                    ' Close the connection if the failure left it open, so the shared connection
                    ' is not left open after the form closes.
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    If VariablesKit.LogEnabled = True Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            ' Only the first 250 characters of the exception text are logged.
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/параллели)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    ' Any load failure ends the report window rather than showing a partial grid.
                    Me.Close()
                End Try

            Case "predmety"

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
                    DGVOneOuPredmtExt()
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    If VariablesKit.LogEnabled = True Then
                        Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & "  Не удалось получить данные отчета учреждения (потребность/предметы)..." & vbNewLine & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    Me.Close()
                End Try
        End Select
    End Sub

    Private Sub TabCntrlOneOU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCntrlOneOU.SelectedIndexChanged
        ' If no school card row is current, nothing is labelled or loaded. The school name for the
        ' title comes from column index 2 of that row.
        If DGV_BiblioCard.CurrentRow Is Nothing Then Exit Sub
        If TabCntrlOneOU.SelectedIndex = 0 Then 'сводка по параллелям
            LblNameForm.Text = "Текущая потребность (по параллелям): " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
            TipOtcheta = "parallel"
        ElseIf TabCntrlOneOU.SelectedIndex = 1 Then  'сводка по предметам
            LblNameForm.Text = "Текущая потребность (по предметам): " & DGV_BiblioCard.Rows(DGV_BiblioCard.CurrentRow.Index).Cells(2).Value
            TipOtcheta = "predmety"
        End If

        ' The first visit to either tab loads that tab's report for the interval in
        ' ReqTimeInterval. After that the FirstSearch check exits before any query.
        If TabCntrlOneOU.SelectedIndex = 1 Then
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
                DAtptr_OuPotrb.Fill(DT_PotrebPredmtOne)
                DGV_OneOuPredmet.DataSource = DT_PotrebPredmtOne

                'если таблица пуста сообщить и предложить выполнить поиск по старым отчетам
                If DGV_OneOuPredmet.Rows.Count <= 0 Then
                    DGV_OneOuPredmet.Visible = False
                    Dim MsgTable As MsgBoxResult = MsgBox("Актуальных сведений по выбранному ОУ не найдено, можно проверить наличие более старых отчетов." & vbNewLine &
                                                       "Выполнить поиск по предыдущим периодам?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                    If MsgTable = MsgBoxResult.Yes Then
                        'устанавливаем значения команды поиска старых отчетов
                        SearchOld = New MySqlCommand("SELECT DISTINCT `OtchtPotrbPredmet`.`datecreate` FROM `OtchtPotrbPredmet` WHERE `OtchtPotrbPredmet`.`cardid`=" & vCardID, JobConStr)
                        SearchDateOldOtchet()
                    End If
                Else
                    DGV_OneOuPredmet.Visible = True
                    DGVOneOuPredmtExt()
                End If

            Catch ex As Exception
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
End Class
