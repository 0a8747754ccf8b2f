' Lets the user view, on a grid, a needs report for textbooks saved earlier on the shared MySQL
' server, and upload the current report there, through the shared connection JobConStr keyed by
' vMyCardID. The view handler reads one month of either the grade table or the subject table and
' derives shortage and need columns for the grade view. The upload handler first clears any rows
' stored for the server's current month, then sends every qualifying row in one batched command.
' The print button only opens FormX_Print after checking that no other form already holds it.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

#Region "Выборка и отображение ранее сохраненного отчета"
    ''' <summary>
    ''' Loads the saved report for the month and year picked in DtTimeSeeSrv and binds it to
    ''' DGVSeeSrv; both branches hide the "no report" label and logo only when rows come back, so an
    ''' empty month leaves them visible with a cleared grid.
    ''' </summary>
    Private Sub BttSeeSrv_Click(sender As System.Object, e As System.EventArgs) Handles BttSeeSrv.Click
        DGVSeeSrv.DataSource = Nothing
        ' With neither radio button set, the grade view is forced, so the Select Case below always
        ' has a defined branch.
        If ((Not RBttSeeSrvPrll.Checked) And (Not RBttSeeSrvPrdmt.Checked)) Then
            RBttSeeSrvPrll.Checked = True
        End If
        Dim YrOfSrv As Integer = Year(DtTimeSeeSrv.Value) 'получение выбранного года
        Dim MthOfSrv As Integer = Month(DtTimeSeeSrv.Value) 'получение выбранного месяца
        'начало - выводим ранее выгруженный отчет по выбранному параметру, При ПРЛЛ:
        Select Case RBttSeeSrvPrll.Checked
            Case True
                ' Shortage is computed in SQL as klvmin minus klvis and lands at column index 5,
                ' which the loops below clamp and sum; reordering the select list would shift
                ' those indexes.
                Dim SqlCmdSeeSrv As String = "SELECT `OtchtPotrbParallel`.`parallel`,`OtchtPotrbParallel`.`klvmin` as `klvuchnk`,`OtchtPotrbParallel`.`prdmtname`,`OtchtPotrbParallel`.`klvis`,`OtchtPotrbParallel`.`klvmin`,`OtchtPotrbParallel`.`klvmin`-`OtchtPotrbParallel`.`klvis` as `nedosttk`,`OtchtPotrbParallel`.`klvnew` FROM `OtchtPotrbParallel` WHERE `cardid`=@cardid AND (MONTH(`datecreate`)=@mth AND YEAR(`datecreate`) =@yr)"
                Dim CmdSeeSrv As New MySqlCommand(SqlCmdSeeSrv, JobConStr)
                CmdSeeSrv.Parameters.AddWithValue("@cardid", vMyCardID)
                CmdSeeSrv.Parameters.AddWithValue("@mth", Month(DtTimeSeeSrv.Value))
                CmdSeeSrv.Parameters.AddWithValue("@yr", Year(DtTimeSeeSrv.Value))
                Dim DataAdpSeeSrv As New MySqlDataAdapter(CmdSeeSrv)
                Dim DataTblSeeSrv As New DataTable
                Try
                    ' Fill opens the closed connection itself and closes it again, so no explicit
                    ' Open is needed here.
                    DataAdpSeeSrv.Fill(DataTblSeeSrv)
                Catch ex As Exception
                    ' The connection is closed in case the failure left it open, so later handlers
                    ' can call Open without an "already open" error.
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    ' Only the first 150 characters of the exception reach the message box, while
                    ' the log line below keeps 250.
                    MsgBox("Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет." & vbCrLf & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using SorLogInh As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            SorLogInh.WriteLine(TimeString & "  " & "Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет. " & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                ' An empty month exits before any column setup, because the index-based header
                ' code below would fail on a grid with no columns.
                If DataTblSeeSrv.Rows.Count = 0 Then
                    LblNoSrvOtchet.Visible = True
                    PicBoxLogoSeeSrv.Visible = True
                    Exit Sub
                Else
                    LblNoSrvOtchet.Visible = False
                    PicBoxLogoSeeSrv.Visible = False
                End If
                ' A surplus (klvis above klvmin) gives a negative shortage, shown as 0: klvis 30
                ' and klvmin 25 give -5, stored as 0.
                For i = 0 To DataTblSeeSrv.Rows.Count - 1
                    If DataTblSeeSrv(i).Item(5) < 0 Then
                        DataTblSeeSrv(i).Item(5) = 0
                    End If
                Next
                ' The added column becomes index 7, after the seven selected columns, and is
                ' filled as shortage plus klvnew: shortage 5 and klvnew 3 give 8; after clamping,
                ' klvis 30, klvmin 25, klvnew 3 give 3.
                DataTblSeeSrv.Columns.Add("potrebnst", Type.GetType("System.Int32"))
                For k = 0 To DataTblSeeSrv.Rows.Count - 1
                    DataTblSeeSrv(k).Item(7) = DataTblSeeSrv(k).Item(5) + DataTblSeeSrv(k).Item(6)
                Next
                ' Headers and widths are set by position after binding, so they depend on the
                ' column order of the query plus the added column.
                DGVSeeSrv.DataSource = DataTblSeeSrv
                DGVSeeSrv.ColumnHeadersHeight = 30
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                DGVSeeSrv.Columns(0).HeaderText = "ПРЛЛ"
                DGVSeeSrv.Columns(1).HeaderText = "УЧН КЛВ"
                DGVSeeSrv.Columns(2).HeaderText = "Наименование предмета"
                DGVSeeSrv.Columns(3).HeaderText = "Налич."
                DGVSeeSrv.Columns(4).HeaderText = "Необх."
                DGVSeeSrv.Columns(5).HeaderText = "Недост."
                DGVSeeSrv.Columns(6).HeaderText = "Обновл."
                DGVSeeSrv.Columns(7).HeaderText = "ПОТРЕБН"
                DGVSeeSrv.Columns(0).Width = 60
                DGVSeeSrv.Columns(1).Width = 80
                DGVSeeSrv.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                DGVSeeSrv.Columns(3).Width = 60
                DGVSeeSrv.Columns(4).Width = 60
                DGVSeeSrv.Columns(5).Width = 60
                DGVSeeSrv.Columns(6).Width = 60
                DGVSeeSrv.Columns(7).Width = 100
                'При ПРДМТ: 
            Case False
                ' The subject view reads the stored counts unchanged: the name plus thirteen grade
                ' columns kl00 to kl12, matching indexes 0 to 13 on the grid below.
                Dim SqlCmdSeeSrv As String = "SELECT `OtchtPotrbPredmet`.`prdmtname`,`OtchtPotrbPredmet`.`kl00`,`OtchtPotrbPredmet`.`kl01`,`OtchtPotrbPredmet`.`kl02`,`OtchtPotrbPredmet`.`kl03`,`OtchtPotrbPredmet`.`kl04`,`OtchtPotrbPredmet`.`kl05`,`OtchtPotrbPredmet`.`kl06`,`OtchtPotrbPredmet`.`kl07`,`OtchtPotrbPredmet`.`kl08`,`OtchtPotrbPredmet`.`kl09`,`OtchtPotrbPredmet`.`kl10`,`OtchtPotrbPredmet`.`kl11`,`OtchtPotrbPredmet`.`kl12` FROM `OtchtPotrbPredmet` WHERE `cardid`=@cardid AND (MONTH(`OtchtPotrbPredmet`.`datecreate`)=@mth AND YEAR(`OtchtPotrbPredmet`.`datecreate`) =@yr)"
                Dim CmdSeeSrv As New MySqlCommand(SqlCmdSeeSrv, JobConStr)
                CmdSeeSrv.Parameters.AddWithValue("@cardid", vMyCardID)
                CmdSeeSrv.Parameters.AddWithValue("@mth", Month(DtTimeSeeSrv.Value))
                CmdSeeSrv.Parameters.AddWithValue("@yr", Year(DtTimeSeeSrv.Value))
                Dim DataAdpSeeSrv As New MySqlDataAdapter(CmdSeeSrv)
                Dim DataTblSeeSrv As New DataTable
                Try
                    DataAdpSeeSrv.Fill(DataTblSeeSrv)
                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет." & vbCrLf & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using SorLogInh As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            SorLogInh.WriteLine(TimeString & "  " & "Возникла непредвиденная ошибка при попытке получить ранее выгруженный отчет. " & vbCrLf & Microsoft.VisualBasic.Left(ex.ToString, 250))
                        End Using
                    End If
                    Exit Sub
                End Try
                If DataTblSeeSrv.Rows.Count = 0 Then
                    LblNoSrvOtchet.Visible = True
                    PicBoxLogoSeeSrv.Visible = True
                    Exit Sub
                Else
                    LblNoSrvOtchet.Visible = False
                    PicBoxLogoSeeSrv.Visible = False
                End If
                ' No derived columns are added here; the grid shows exactly the fourteen selected
                ' columns.
                DGVSeeSrv.DataSource = DataTblSeeSrv
                DGVSeeSrv.ColumnHeadersHeight = 30
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
                DGVSeeSrv.ColumnHeadersDefaultCellStyle.Font = New Font("", 10)
                DGVSeeSrv.Columns(0).HeaderText = "Наименование предмета"
                DGVSeeSrv.Columns(1).HeaderText = "Кл.00"
                DGVSeeSrv.Columns(2).HeaderText = "Кл.01"
                DGVSeeSrv.Columns(3).HeaderText = "Кл.02"
                DGVSeeSrv.Columns(4).HeaderText = "Кл.03"
                DGVSeeSrv.Columns(5).HeaderText = "Кл.04"
                DGVSeeSrv.Columns(6).HeaderText = "Кл.05"
                DGVSeeSrv.Columns(7).HeaderText = "Кл.06"
                DGVSeeSrv.Columns(8).HeaderText = "Кл.07"
                DGVSeeSrv.Columns(9).HeaderText = "Кл.08"
                DGVSeeSrv.Columns(10).HeaderText = "Кл.09"
                DGVSeeSrv.Columns(11).HeaderText = "Кл.10"
                DGVSeeSrv.Columns(12).HeaderText = "Кл.11"
                DGVSeeSrv.Columns(13).HeaderText = "Кл.12"
                DGVSeeSrv.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                DGVSeeSrv.Columns(1).Width = 60
                DGVSeeSrv.Columns(2).Width = 60
                DGVSeeSrv.Columns(3).Width = 60
                DGVSeeSrv.Columns(4).Width = 60
                DGVSeeSrv.Columns(5).Width = 60
                DGVSeeSrv.Columns(6).Width = 60
                DGVSeeSrv.Columns(7).Width = 60
                DGVSeeSrv.Columns(8).Width = 60
                DGVSeeSrv.Columns(9).Width = 60
                DGVSeeSrv.Columns(10).Width = 60
                DGVSeeSrv.Columns(11).Width = 60
                DGVSeeSrv.Columns(12).Width = 60
                DGVSeeSrv.Columns(13).Width = 60
        End Select
        'конец блока - выводим ранее выгруженный отчет по выбранному параметру
    End Sub
#End Region

#Region "Выгрузка отчета на коллективный сервер"
    ''' <summary>
    ''' Sends the report as FormOtchtObespech sends its own: the grade rows of StrExlInfoParll go to
    ''' OtchtPotrbParallel (column 5 klvis, 6 klvmin, 8 klvnew, as BttSeeSrv reads them back), the
    ''' subject rows of the shown subject grid to OtchtPotrbPredmet. BttSeeSrv reads a month at a
    ''' time, so a version sent earlier this month is deleted first.
    ''' </summary>
    Private Sub BttMsgSrvData_Click(sender As System.Object, e As System.EventArgs) Handles BttMsgSrvData.Click
        ' SrvDbOnOf is read right after ProcSrvStandBy, and a False value stops the upload before
        ' any query runs.
        Call ProcSrvStandBy()
        If SrvDbOnOf = False Then
            MsgBox("В настоящий момент на коллективном сервере производятся технические работы. Не закрывайте форму отчета и попробуйте повторить отправку буквально через 2-3 минуты.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
        End If
        ' The month filter uses the server's NOW(), so an upload always replaces and files under
        ' the current month, whatever month the view picker shows.
        Dim WhereMonth As String = " WHERE `cardid`=@cardid AND MONTH(`datecreate`)=MONTH(NOW()) AND YEAR(`datecreate`)=YEAR(NOW())"
        ' UNION ALL over both tables lets one query tell whether any part of this month's report
        ' exists; only the row count is used.
        Dim sCmd As New MySqlCommand("SELECT `id` FROM `OtchtPotrbParallel`" & WhereMonth & " UNION ALL SELECT `id` FROM `OtchtPotrbPredmet`" & WhereMonth, JobConStr)
        sCmd.Parameters.AddWithValue("@cardid", vMyCardID)
        Dim sDT As New DataTable
        Try
            Call New MySqlDataAdapter(sCmd).Fill(sDT)
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Не удалось выяснить наличие/отсутствие данного отчета на коллективном сервере." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End Try
        If sDT.Rows.Count > 0 Then
            If MsgBox("На коллективном сервере уже присутствует версия данного отчета на выбранный учебный период." & vbCrLf & vbCrLf & "Прежде, чем продолжить запись нового отчета, необходимо удалить старый." & vbCrLf & vbCrLf & "Удалить старую версию отчета?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") = MsgBoxResult.No Then Exit Sub
            ' The same command object and @cardid parameter are reused, with two DELETE statements
            ' in one command text; they run and close before the insert batch is built, so
            ' declining the next prompt or a failed insert leaves the month without stored rows.
            sCmd.CommandText = "DELETE FROM `OtchtPotrbParallel`" & WhereMonth & ";DELETE FROM `OtchtPotrbPredmet`" & WhereMonth
            Try
                JobConStr.Open() : sCmd.ExecuteNonQuery() : JobConStr.Close()
            Catch ex As Exception
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                MsgBox("Не удалось удалить старую версию данного отчета с коллективного сервера.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА") : Exit Sub
            End Try
        End If
        If MsgBox("Будет произведена выгрузка результатов отчета на коллективный сервер." & vbCrLf & vbCrLf & "Продолжить?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА") = MsgBoxResult.No Then Exit Sub

        ' All INSERT statements are collected into one command text and sent in a single
        ' ExecuteNonQuery call.
        Dim vInsertBatch As New StringBuilder
        ' Parameter names carry the row and cell index (for example @p12_5 or @s3_7), so each
        ' statement in the batch binds its own values on this one command.
        Dim sCmd1 As New MySqlCommand("", JobConStr)
        sCmd1.Parameters.AddWithValue("@cardid", vMyCardID)
        ' Grade rows hold the grade number in column 0; headings and totals hold text there.
        For iRow = 8 To StrExlIdParll - 1
            ' Rows before index 8 are skipped, and rows flagged 1 in IdRowPool4Parll are left out
            ' even when column 0 is numeric.
            If IsNumeric(StrExlInfoParll(iRow, 0)) And IdRowPool4Parll(iRow) <> 1 Then
                vInsertBatch.Append("INSERT INTO `OtchtPotrbParallel`(`cardid`,`parallel`,`prdmtname`,`klvis`,`klvmin`,`klvnew`) VALUES(@cardid,@p" & iRow & "_0,@p" & iRow & "_2,@p" & iRow & "_5,@p" & iRow & "_6,@p" & iRow & "_8);")
                For Each iCol In {0, 2, 5, 6, 8}
                    sCmd1.Parameters.AddWithValue("@p" & iRow & "_" & iCol, StrExlInfoParll(iRow, iCol))
                Next
            End If
        Next iRow
        ' The 18-cell layout keeps cells 6, 12, 16 and 17 for totals; the cabinet heading row is
        ' flagged in IdRowPool17Prdmt as in BttMoveToExlPrdmt.
        Dim DgvPrdmt As DataGridView = If(ChkBoxItog.Checked, DgvPrdmtAll17, DgvPrdmtAll13)
        ' KlCells maps the thirteen grade slots kl00..kl12 to grid cells; in the 17-cell layout
        ' cells 6 and 12 are skipped, so kl05 reads cell 7 and kl12 reads cell 15.
        Dim KlCells() As Integer = If(ChkBoxItog.Checked, {1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 13, 14, 15}, {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13})
        For iRow = 0 To DgvPrdmt.Rows.Count - 1
            ' Grid row iRow matches entry iRow + 7 of IdRowPool17Prdmt; rows flagged 1 there are
            ' not uploaded.
            If IdRowPool17Prdmt(iRow + 7) <> 1 Then
                vInsertBatch.Append("INSERT INTO `OtchtPotrbPredmet`(`cardid`,`prdmtname`,`kl00`,`kl01`,`kl02`,`kl03`,`kl04`,`kl05`,`kl06`,`kl07`,`kl08`,`kl09`,`kl10`,`kl11`,`kl12`) VALUES(@cardid,@s" & iRow)
                sCmd1.Parameters.AddWithValue("@s" & iRow, DgvPrdmt.Rows(iRow).Cells(0).Value)
                For iKl = 0 To 12
                    Dim vKl As Object = DgvPrdmt.Rows(iRow).Cells(KlCells(iKl)).Value
                    vInsertBatch.Append(",@s" & iRow & "_" & iKl)
                    ' A non-numeric cell, such as an empty one, is stored as 0; numeric text is
                    ' converted with CInt, which rounds fractions to the nearest even integer.
                    sCmd1.Parameters.AddWithValue("@s" & iRow & "_" & iKl, If(IsNumeric(vKl), CInt(vKl), 0))
                Next
                vInsertBatch.Append(");")
            End If
        Next iRow
        sCmd1.CommandText = vInsertBatch.ToString
        Try
            ' The connection is opened explicitly for ExecuteNonQuery and closed after; the catch
            ' closes it when the batch throws midway.
            JobConStr.Open() : sCmd1.ExecuteNonQuery() : JobConStr.Close()
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            MsgBox("Сбой при попытке записи отчета в коллективную базу данных." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using SorLogInh As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    SorLogInh.WriteLine(TimeString & "  " & "Сбой при попытке записи отчета по потребности в коллективную базу данных..." & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            Exit Sub
        End Try
        MsgBox("Передача отчета по потребности Вашего ОУ в учебниках на коллективный сервер успешно выполнена!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
    End Sub
#End Region

#Region "При наведении на таблицу - обновляем"
    ''' <summary>
    ''' Gives the grid focus as soon as the pointer enters, so it takes mouse-wheel and keyboard
    ''' input without a click first.
    ''' </summary>
    Private Sub DGVSeeSrv_MouseEnter(sender As System.Object, e As System.EventArgs) Handles DGVSeeSrv.MouseEnter
        DGVSeeSrv.Focus()
    End Sub
#End Region

#Region "Вызываем форму для подготовки к печати"
    Private Sub BttPrint_Click(sender As System.Object, e As System.EventArgs) Handles BttPrint.Click
        ' FormXPrintOpen allows only one form at a time to use the shared print module.
        If FormXPrintOpen Then
            MsgBox("Модуль печати уже вызван с другой формы." & vbCrLf & "Чтобы распечатать данные с текущей формы, предварительно закройте открытый ранее модуль подготовки к печати.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' The flag is set before FormX_Print is shown, and this form stays disabled; this
            ' handler never re-enables it.
            FormOtchtPotrebnostPrint = True
            Me.Enabled = False
            FormX_Print.Show()
            FormX_Print.Activate()
        End If
    End Sub
#End Region

End Class
