'Снять с обменного фонда
Public Class FormBooksObmenPublicClose
    'Переменные уровня компилируемого модуля
    Dim MinMax As Boolean


    'ПРИ ЗАКРЫТИИ ФОРМЫ
    Private Sub FormBooksObmenPublicClose_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'В журнал ошибок, если ведется...
        If LogEnabled Then
            ' Opens the log file in append mode as UTF-8 and closes it again right after the one
            ' line, so nothing holds the file between log entries.
            Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(TimeString & "  " & "FormBooksObmenPublicClose unLoad - Ok.")
            End Using
        End If

        'Активизировать учетный объект источник
        FormGeneral.Enabled = True
        ' Disposing the form here means this instance cannot be shown again, so each opening of
        ' the window needs a new instance; the forced collection then runs straight after.
        Me.Dispose()
        GC.Collect()
    End Sub

    'ПРИ ЗАГРУЗКЕ ФОРМЫ
    Private Sub FormBooksObmenPublicClose_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'В журнал ошибок, если ведется...
        If LogEnabled Then
            ' The log file is reopened in append mode for each entry; the leading line break sets
            ' each load apart from earlier entries in the log.
            Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(vbNewLine & TimeString & "  " & "FormBooksObmenPublicClose Load - Ok.")
            End Using
        End If

        ' The flag passed here is read right after the call, and again in the Shown handler, to
        ' decide whether the window has anything to show.
        ProcObmenPublicSearch(MyPublcSrv)
        'Опубликованные учебники в обменном фонде не обнаружены
        If Not MyPublcSrv Then
            ' Closing from inside Load still lets the Shown handler run its own check of the same
            ' flag, and it exits at once when no publications were found.
            MsgBox("Наличие учебников, опубликованных Вами в обменном фонде, не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Me.Close()
        End If
    End Sub

    'ПРИ ОТОБРАЖЕНИИ ФОРМЫ (ОДИН РАЗ)
    Private Sub FormBooksObmenPublicClose_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Если опубликованные в обменном фонде учебники обнаружены
        If MyPublcSrv Then

            'DATAGRIGVIREW1
            '-------------------------Запуск---------------------------------
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT `ObmenIzbtk`.`id`,`ObmenIzbtk`.`numfpu`,`FpuServ`.`id`,`FpuServ`.`title`,`FpuServ`.`autor`,`FpuServ`.`klass`,`ObmenIzbtk`.`kitall`,`ObmenIzbtk`.`orderkolvo` FROM (`ObmenIzbtk` INNER JOIN `FpuServ` ON `ObmenIzbtk`.`numfpu`=`FpuServ`.`number`) WHERE `ObmenIzbtk`.`cardid`=@cardid ORDER BY `FpuServ`.`klass`,`FpuServ`.`title`", JobConStr)
            ' The card id limits the rows to publications made by the current card, and passing it
            ' as a parameter keeps the value out of the SQL text. The selected columns give the
            ' grid a fixed layout that the rest of the form relies on: 0 exchange record id, 1
            ' numfpu, 2 FpuServ id, 3 title, 4 author, 5 klass, 6 kitall, 7 orderkolvo (the
            ' reserved count).
            cmd.Parameters.AddWithValue("@cardid", vMyCardID)
            Dim Adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
            Dim Table As New DataTable
            ' CommandTimeout is in seconds, so a slow server is given a very long time before the
            ' query fails.
            Adapter.SelectCommand.CommandTimeout = 10000

            Try
                ' The data adapter opens the connection itself when it is closed and closes it
                ' again after filling, so no explicit Open is needed here.
                Adapter.Fill(Table)

                ' Binding the table makes the grid select its first row when there is one, which
                ' raises SelectionChanged; that handler then sets headers, widths and hidden
                ' columns.
                DGV.DataSource = Table


            Catch ex As Exception
                ' A failure can leave the shared connection open; closing it here lets the later
                ' delete handlers call Open without an error.
                If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                ' The error code shown to the user differs in each handler (-2 for loading, -3 for
                ' a single delete, -4.1 and -4.2 for the bulk deletes), so a report names the
                ' failing step.
                MsgBox("Код ошибки 2х018-2" & vbNewLine _
                       & "Произошла ошибка при обращении к серверной базе данных." _
                       & vbNewLine & "Не удалось выяснить наличие учебников, опубликованных Вами в обменном фонде.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                'В журнал ошибок, если ведется...
                If LogEnabled Then
                    Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        ' Only the first 250 characters of the exception text are logged, to keep
                        ' each log entry short.
                        writer.WriteLine(TimeString & "  " & "Не удалось выяснить наличие учебников, опубликованных в обменном фонде текущим клиентом." & vbNewLine & (Strings.Left(ex.ToString, 250)))
                    End Using
                End If

            End Try

        Else
            ' With nothing published there is no grid data to format or check, so the handler
            ' stops here.
            Exit Sub
        End If
        'Если найдено ноль записей - активизировать отображение логотипа
        If DGV.Rows.Count = 0 Then PicBoxLogo.Visible = True

    End Sub

    ''' <summary>
    ''' MinMax records whether this button last maximized the form; each click flips between
    ''' maximized with columns filling the width and normal with fixed widths.
    ''' </summary>
    Private Sub BttWinState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.Click
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' The column count guard keeps the index 7 access from failing when the grid has not
            ' been bound yet, for example when the first query failed.
            If DGV.Columns.Count > 7 Then
                DGV.Columns(5).Width = 150
                DGV.Columns(6).Width = 150
                DGV.Columns(7).Width = 150
            End If
            ' The Resize handler also sets MinMax back to False whenever the form returns to
            ' normal size, so this flag stays in step with the window state.
            MinMax = True
        Else
            Me.WindowState = FormWindowState.Normal
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            MinMax = False
        End If
    End Sub
    ''' <summary>
    ''' Hovering brings the button's panel to the front and swaps the button text as a visual cue;
    ''' MouseLeave puts the text back.
    ''' </summary>
    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        BttWinState.Text = "| |"
    End Sub
    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosed, which logs, re-enables the main form and disposes this one.
    ''' </summary>
    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttClose.MouseEnter
        PanBttClose.BringToFront()
    End Sub

    ''' <summary>
    ''' The ESC button closes the form the same way as the close button.
    ''' </summary>
    Private Sub BttESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double-click on the form body does the same as a click on the maximize button, including
    ''' the MinMax toggle.
    ''' </summary>
    Private Sub FormBooksObmenPublicClose_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        BttWinState.PerformClick()
    End Sub
    'Обеспечение перетаскивания формы
    Private Sub FormBooksObmenPublicClose_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only a drag with the left button moves the form.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' A window message is handed to the form's own handler so the system takes over moving the
        ' form while the mouse is dragged; releasing capture afterwards hands mouse input back.
        Me.WndProc(System.Windows.Forms.Message.Create(Me.Handle, &HA1, 2, 0))
        Me.Capture = False
    End Sub

    'ПРИ ИЗМЕНЕНИИ РАЗМЕРОВ ФОРМЫ
    Private Sub FormBooksObmenPublicClose_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Форма в нормальном состоянии
        If WindowState = FormWindowState.Normal Then
            ' A return to normal size from any source resets MinMax, so the next button click
            ' maximizes again.
            MinMax = False

            ' Without a current row the grid holds no data, and the columns may not exist yet, so
            ' the width settings are skipped.
            If DGV.CurrentRow Is Nothing Then Exit Sub
            ' Turning off Fill mode first lets the fixed widths below take effect instead of being
            ' rescaled to the grid width.
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGV.Columns(3).Width = 270
            DGV.Columns(4).Width = 270
            DGV.Columns(5).Width = 80
            DGV.Columns(6).Width = 80
            DGV.Columns(7).Width = 80
        End If
    End Sub

    Private Sub DGV_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.SelectionChanged
        ' Each selection change reruns the formatting below, which repeats the same settings; when
        ' there is no current row, for example an empty grid, the column indexes may not exist, so
        ' the handler stops.
        If DGV.CurrentRow Is Nothing Then
            Exit Sub
        End If

        'Выбранная строка
        DGV.ColumnHeadersHeight = 30
        DGV.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGV.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        ' Only columns 3 to 7 are shown, so only they get readable headers; the title in column 3
        ' is also quoted in the single-delete prompt.
        DGV.Columns(3).HeaderText = "Наименование"


        DGV.Columns(4).HeaderText = "Автор(ы)"

        DGV.Columns(5).HeaderText = "Параллель"

        DGV.Columns(6).HeaderText = "Колво"

        DGV.Columns(7).HeaderText = "Бронь"


        'Скрыть лишние столбцы
        DGV.Columns(0).Visible = False
        ' Columns 0 to 2 are hidden but stay in the grid, because the delete handlers read the
        ' exchange record id from column 0.
        DGV.Columns(1).Visible = False
        DGV.Columns(2).Visible = False

        DGV.Columns(3).Width = 270
        DGV.Columns(4).Width = 270

        DGV.Columns(5).Width = 80
        DGV.Columns(6).Width = 80
        DGV.Columns(7).Width = 80

        'Выравнивать содержимое по правому краю
        DGV.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Class, quantity and reservation are numbers, so they are right-aligned like columns of
        ' figures.
        DGV.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGV.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


    End Sub

    'ДЕЙСТВИЯ С ВЫДЕЛНЫМ УЧЕБНИКОМ
    Private Sub BttDelSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttDelSelect.Click
        'Если не обнаружено записей для удаления
        If DGV.CurrentRow Is Nothing Then
            ' No current row means the grid is empty, so there is nothing to delete.
            MsgBox("Опубликованных Вами учебников в обменном фонде не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        '-------------------Информированное удаление---------------------
        Select Case MsgBox("Будет снят с публикации в обменном фонде учебник:" & vbNewLine & DGV.CurrentRow.Cells(3).Value & vbNewLine & vbNewLine & "Подтверждаете удаление?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            ' Answering No cancels before any reservation check or database work.
            Case MsgBoxResult.No
                Exit Sub
        End Select


        ' The default of Yes lets a book with no reservations go straight to deletion without a
        ' second question.
        Dim sm As MsgBoxResult = MsgBoxResult.Yes
        'ЕСЛИ УЖЕ ЕСТЬ ЗАБРОНИРОВАННЫЕ ЭКЗЕМПЛЯРЫ ЭТОГО УЧЕБНИКА
        If DGV.CurrentRow.Cells(7).Value <> 0 Then
            ' Column 7 holds the number of reserved copies; for a value of 2 the user is told two
            ' copies are reserved and must confirm again, and answering No skips the Select Case
            ' below.
            sm = MsgBox(DGV.CurrentRow.Cells(7).Value & " экз. данного учебника уже забронировно для обмена." & vbNewLine & vbNewLine & "Удалить его не смотря на это?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
        End If

        Select Case sm
            Case MsgBoxResult.Yes
                'ВЫПОЛНИТЬ УДАЛЕНИЕ ВЫБРАННОГО УЧЕБНИКА
                Dim MysCmd As New MySql.Data.MySqlClient.MySqlCommand("DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=@id", JobConStr)
                ' The row is deleted by its exchange record id from hidden column 0. LOW_PRIORITY
                ' is the MySQL modifier that lets the DELETE wait until no other clients are
                ' reading the table.
                MysCmd.Parameters.AddWithValue("@id", DGV.CurrentRow.Cells(0).Value)
                Try
                    'Script permit
                    JobConStr.Open()
                    ' ExecuteNonQuery needs an open connection, so the connection is opened just
                    ' for this statement and closed right after it.
                    MysCmd.ExecuteNonQuery()
                    JobConStr.Close()


                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Код ошибки 2х018-3" & vbNewLine & "Не удалось удалить учебник из списка опубликованных Вами в обменном фонде" _
                           & vbNewLine & vbNewLine & (Strings.Left(ex.ToString, 150)), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    'В журнал ошибок, если ведется...
                    If LogEnabled Then
                        Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            writer.WriteLine(TimeString & "  " & "Не удалось удалить учебник из списка опубликованных пользователем в обменном фонде... " & vbNewLine _
                                             & (Strings.Left(ex.ToString, 250)))
                        End Using
                    End If

                    ' Leaving on failure keeps the grid row, so the screen still matches the
                    ' database.
                    Exit Sub
                End Try

                'Стереть запись из GUI
                'Номер строки
                Dim yStroka = DGV.CurrentRow.Index
                ' The row is removed from the grid only after the server delete succeeds, so the
                ' user sees the change without running the query again.
                DGV.Rows.RemoveAt(yStroka)

                ' Selection moves to the row above the deleted one, or stays at index 0 when the
                ' first row was deleted. Deleting index 2 of five rows selects index 1; deleting
                ' index 0 of three rows selects the new index 0.
                If DGV.Rows.Count > 0 And yStroka > 0 Then
                    DGV.CurrentCell = DGV(3, yStroka - 1)
                ElseIf DGV.Rows.Count > 0 And yStroka = 0 Then
                    DGV.CurrentCell = DGV(3, yStroka)
                End If

                'Если найдено ноль записей - активизировать отображение логотипа
                If DGV.Rows.Count = 0 Then PicBoxLogo.Visible = True
        End Select

    End Sub

    'ПРОИЗВЕСТИ СТИРАНИЕ ВСЕХ ЗАПИСЕЙ
    Private Sub BttDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttDelAll.Click
        'Если не обнаружено записей для удаления
        If DGV.CurrentRow Is Nothing Then
            ' No current row means the grid is empty, so bulk deletion is refused.
            MsgBox("Опубликованных Вами учебников в обменном фонде не обнаружено.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        '-------------------Безусловное удаление---------------------
        Select Case MsgBox("Все опубликованные Вами в обменном фонде учебники будут сняты с публикации:" & vbNewLine & vbNewLine & "Подтверждаете удаление?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            ' Answering No cancels the whole bulk operation.
            Case MsgBoxResult.No
                Exit Sub
        End Select

        'Определение наличия забронировнных для обмена книг: 
        '---------------------------------------------------
        Dim SumBrone As Integer = 0
        ' Reserved copies are summed over every row; rows with 0, 2 and 3 reserved give 5, which
        ' triggers the three-way prompt.
        For xBron As Integer = 0 To DGV.Rows.Count - 1
            SumBrone += DGV.Rows(xBron).Cells(7).Value
        Next

        ' When nothing is reserved, sm stays Yes and every row is deleted without the three-way
        ' prompt.
        Dim sm As MsgBoxResult = MsgBoxResult.Yes
        'ЕСЛИ УЖЕ ЕСТЬ ЗАБРОНИРОВАННЫЕ ЭКЗЕМПЛЯРЫ ЭТОГО УЧЕБНИКА
        If SumBrone > 0 Then
            sm = MsgBox(SumBrone.ToString & " экз. из выбранных учебников уже забронировно для обмена." _
                        & vbNewLine & vbNewLine & "Удалить их не смотря на это?" & vbNewLine & vbNewLine & "ДА            - удалить все учебники," & vbNewLine _
                        & "НЕТ          - удалить свободные от брони," & vbNewLine _
                        & "ОТМЕНА - отменить удаление.", MsgBoxStyle.Information + MsgBoxStyle.YesNoCancel, "Школьная БИБЛИОТЕКА")
        End If

        ' Cancel ends here, before any SQL is built.
        If sm = MsgBoxResult.Cancel Then Exit Sub

        Select Case sm
            Case MsgBoxResult.Yes
                ''--------------Провести операцию через bulk query sql--------------
                Dim BulkStr As String = ""
                '----Сконструировать строку Bulk sql запроса (DELETE LOW_PRIORITY)-------
                For x As Integer = 0 To DGV.Rows.Count - 1
                    ' One command text holds one DELETE per row, each with its own parameter named
                    ' after the row index; three rows give @id0, @id1 and @id2, with ";" and a
                    ' line break between the statements.
                    BulkStr += "DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=@id" & x
                    'Если это не последняя строка - добавить конкатенацию запросов (;):
                    If x < DGV.Rows.Count - 1 Then BulkStr += ";" & vbNewLine
                    '1. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                    '2. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                    '3. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                Next

                ' All statements go to the server in a single command, which needs one parameter
                ' for each placeholder in the text.
                Dim MysCmd As New MySql.Data.MySqlClient.MySqlCommand(BulkStr, JobConStr)
                For x As Integer = 0 To DGV.Rows.Count - 1
                    ' The parameters take the hidden exchange record ids, matching the @id
                    ' suffixes used when the text was built.
                    MysCmd.Parameters.AddWithValue("@id" & x, DGV.Rows(x).Cells(0).Value)
                Next
                Try
                    'Script permit
                    JobConStr.Open()
                    ' All the statements run in one ExecuteNonQuery call on a connection opened
                    ' just for it.
                    MysCmd.ExecuteNonQuery()
                    JobConStr.Close()

                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Код ошибки 2х018-4.1" & vbNewLine & "Произошла ошибка при обращении к серверной базе данных" & vbNewLine & "Не удалось удалить учебники из списка опубликованных Вами в обменном фонде." _
                           & vbNewLine & vbNewLine & (Strings.Left(ex.ToString, 150)), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    'В журнал ошибок, если ведется...
                    If LogEnabled Then
                        Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            writer.WriteLine(TimeString & "  " & "Произошла ошибка при обращении к серверной базе данных: " _
                                             & "Не удалось удалить учебники из списка опубликованных пользователем в обменном фонде. " _
                                             & vbNewLine & (Strings.Left(ex.ToString, 250)))
                        End Using
                    End If

                    ' On failure the grid is left as it was, since the server may not have deleted
                    ' the rows.
                    Exit Sub
                End Try

                '''''''Затем выполнение обновления GUI (GridViev)''''''''
                'Целиком очитстить datagriview: 
                DGV.DataSource = Nothing


            ' No keeps the reserved books and deletes only the rows whose reserved count in column
            ' 7 is 0.
            Case MsgBoxResult.No
                'ВЫПОЛНИТЬ УДАЛЕНИЕ ТОЛЬКО НЕ ЗАБРОНИРОЕНЫХ учебников
                ''--------------Провести операцию через bulk query sql--------------
                Dim BulkStr As String = ""
                '----Сконструировать строку Bulk sql запроса (DELETE LOW_PRIORITY)-------
                'Определить записи подлежащие удалению (не брать записи с включенной бронью: cmdBrone<>0...exit)
                For x As Integer = 0 To DGV.Rows.Count - 1
                    ' The parameter name still uses the row index, so skipped rows leave gaps;
                    ' with row 0 reserved and rows 1 and 2 free, the text uses @id1 and @id2 only.
                    If DGV.Rows(x).Cells(7).Value = 0 Then
                        BulkStr += "DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=@id" & x
                        'Если это не последняя строка - добавить конкатенацию запросов (;):
                        If x < DGV.Rows.Count - 1 Then BulkStr += ";" & vbNewLine
                        '1. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                        '2. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                        '3. «DELETE LOW_PRIORITY FROM `ObmenIzbtk` WHERE `id`=код;»
                    End If
                Next

                'Нет свободных от брони учебников - удалять нечего
                If BulkStr = "" Then Exit Sub

                ' The command is built only when at least one free row was found, since an empty
                ' BulkStr has already ended the handler.
                Dim MysCmd As New MySql.Data.MySqlClient.MySqlCommand(BulkStr, JobConStr)
                For x As Integer = 0 To DGV.Rows.Count - 1
                    ' The same column 7 test as the text loop makes each parameter added match a
                    ' placeholder in the text.
                    If DGV.Rows(x).Cells(7).Value = 0 Then MysCmd.Parameters.AddWithValue("@id" & x, DGV.Rows(x).Cells(0).Value)
                Next
                Try
                    'Script permit
                    JobConStr.Open()
                    ' The deletes run as a single command on a connection opened just for this
                    ' call.
                    MysCmd.ExecuteNonQuery()
                    JobConStr.Close()

                Catch ex As Exception
                    If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
                    MsgBox("Код ошибки 2х018-4.2" & vbNewLine & "Произошла ошибка при обращении к серверной базе данных" & vbNewLine & "Не удалось удалить учебники из списка опубликованных Вами в обменном фонде." _
                           & vbNewLine & vbNewLine & (Strings.Left(ex.ToString, 150)), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    'В журнал ошибок, если ведется...
                    If LogEnabled Then
                        Using writer = New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            writer.WriteLine(TimeString & "  " & "Произошла ошибка при обращении к серверной базе данных: " _
                                             & "Не удалось удалить учебники из списка опубликованных пользователем в обменном фонде. " _
                                             & vbNewLine & (Strings.Left(ex.ToString, 250)))
                        End Using
                    End If

                    ' On failure no rows are removed from the grid.
                    Exit Sub
                End Try

                '''''''Затем выполнение обновления GUI (GridViev)''''''''
                'Удалить записи из GUI, начиная с послени строки


                For z As Integer = DGV.Rows.Count - 1 To 0 Step -1
                    ' Rows are removed from the last one backwards, because RemoveAt moves later
                    ' rows up; going forward would skip the row that moves into the freed index.
                    If DGV.Rows(z).Cells(7).Value = 0 Then
                        'Номер строки

                        DGV.Rows.RemoveAt(z)

                    End If
                Next

        End Select

        'В любом случае выполнить это:
        'Если найдено ноль записей - активизировать отображение логотипа
        If DGV.Rows.Count = 0 Then PicBoxLogo.Visible = True
    End Sub
End Class
