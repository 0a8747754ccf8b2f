Option Explicit

Imports System.IO
Imports System.Data.OleDb

Public Class FormBooksDel
    Private DT_SeeSps As New DataTable  ' DataTable для списанных учебников
    Private DT_SeeFond As New DataTable  ' DataTable для учебников собственного фонда
    ''' <summary>
    ''' Id of the row to delete. It is set only in the SelectionChanged handlers, so it keeps the
    ''' last selected id when a grid becomes empty. The SELECT queries return the id as the first
    ''' column.
    ''' </summary>
    Private vIdRow As Integer ' Идентификатор строки для удаления учебника
    ''' <summary>
    ''' Zero until the two warnings for written-off books have been reached once. After that, they
    ''' are not shown again while this form instance lives.
    ''' </summary>
    Private AhtungMsg As Integer = Nothing ' Обнуляем Сообщение-предупреждение
    ''' <summary>
    ''' Either "SchoolBook" or "Spisanie". MtoSee and SpsSee set it after filling their grid, and
    ''' BttDelUch_Click uses it to pick the table for DELETE.
    ''' </summary>
    Private vTableSelect As String ' Переменная указания Таблицы, в которой нужно удалить запись
    Private ImgAddressProm As String ' Вспомогательная, для хранения пути к временному файлу рисунка обложки для передачи в прочие процедуры
    ''' <summary>
    ''' True while the window is maximized. In that state the grids use Fill sizing, and the
    ''' ProcViewDGV procedures do not set fixed column widths.
    ''' </summary>
    Private MinMax As Boolean ' Переменная для хранения состояния окна - развернуто или свёрнуто. Нужно для корректного  отображения состояния DGV (ProcViewDGVxxx() - процедуры)


    ' Перетаскиваем форму...
    Private Sub Me_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Sends WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2) so the system treats the mouse as
        ' pressed on a title bar and moves the borderless window. Releasing Capture hands the
        ' mouse to that move loop.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
            Me.Capture = False
        End If
    End Sub

    ' Процедура заполняет DGV списком учебников Мат. Базы...
    Public Sub ProcTabMTO()
        ' Пишем в Лог-файл...
        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(TimeString & "  Получаем список доступных учебников...")
            End Using
        End If

        ' OleDbCommand - команда...
        Dim CmdAdapt As OleDbCommand = New OleDbCommand("SELECT [SchoolBook].[id],[SchoolBook].[numlocal]," & _
                                                        "[FPU].[title],[FPU].[klass],[FPU].[autor]," & _
                                                        "[FPU].[izdatel],[SchoolBook].[sklad],[SchoolBook].[moreparty]," & _
                                                        "[SchoolBook].[obmen] FROM ([SchoolBook] INNER JOIN [FPU] ON" & _
                                                        " [FPU].[id]=[SchoolBook].[fpuid]) WHERE [SchoolBook].[sklad]>0" & _
                                                        " And [SchoolBook].[obmen]=" & ChkBoxFond.Checked & " And [SchoolBook].[sklad]" & _
                                                        "=[SchoolBook].[kolvo] ORDER BY [fpu.title]", LclConStr)

        ' OleDbDataAdapter - Адаптер - промежуточное звено между БД и таблицей...
        Dim DT_Adapt As OleDbDataAdapter = New OleDbDataAdapter(CmdAdapt)

        ' вместе с каждым новым заполнением DT_SeeFond очисим его...
        DT_SeeFond = New DataTable
        Try
            ' The query keeps only rows with sklad > 0 and sklad = kolvo, filtered on obmen by the
            ' toggle state. If Fill throws, DT_SeeFond stays a new empty table, so the empty-table
            ' branch below hides the delete button. The grid keeps its previous DataSource,
            ' and its rows are cleared in the Catch.
            DT_Adapt.Fill(DT_SeeFond)
            DGVMTO.DataSource = DT_SeeFond
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Успешно.")
                End Using
            End If
        Catch ex As Exception
            If TypeOf DGVMTO.DataSource Is DataTable Then CType(DGVMTO.DataSource, DataTable).Rows.Clear()
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Произошла ошибка при обращении к базе данных." & vbCrLf _
                                     & Strings.Left(ex.ToString, 200))
                End Using
            End If
        End Try
        ' Пустая ли таблица...
        If DT_SeeFond.Rows.Count <= 0 Then
            LblMsgMTO.Visible = True
            LblMsgSPS.Visible = False
            BttDelUch.Enabled = False
        Else
            LblMsgMTO.Visible = False
            LblMsgSPS.Visible = False
            ' The first row is made current through Cells(1) because column 0 (id) is hidden, and
            ' a hidden cell cannot become current. This raises SelectionChanged, which loads
            ' vIdRow.
            BttDelUch.Enabled = True
            ' Встанем на первую строку DGV...
            DGVMTO.CurrentCell = DGVMTO.Rows.Item(0).Cells(1)
        End If
    End Sub

    ' Процедура заполняет DGV списком учебников библиотеки, списанных ранее...
    Public Sub ProcTabSPS()
        ' Пишем в Лог-файл...
        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(TimeString & "  Получаем список списанных ранее учебников...")
            End Using
        End If

        ' OleDbCommand - команда...
        Dim CmdAdapt As OleDbCommand = New OleDbCommand("SELECT [Spisanie].[id],[Spisanie].[numlocal]," & _
                                                        "[FPU].[title],[FPU].[klass],[FPU].[autor]," & _
                                                        "[FPU].[izdatel],[Spisanie].[kolvo],[Spisanie].[numparty] FROM" & _
                                                        " ([Spisanie] INNER JOIN [FPU] ON [FPU].[id]=[Spisanie].[fpuid])" & _
                                                        " ORDER BY [fpu.title]", LclConStr)
        ' OleDbDataAdapter - Адаптер - промежуточное звено между БД и таблицей...
        Dim DT_Adapt As OleDbDataAdapter = New OleDbDataAdapter(CmdAdapt)

        ' Вместе с каждым новым заполнением DT очищаем его...
        DT_SeeSps = New DataTable
        Try
            ' Same rule as in ProcTabMTO: on a failed Fill the table is empty, the grid's old rows
            ' are cleared in the Catch, and deletion is disabled below.
            DT_Adapt.Fill(DT_SeeSps)
            DGVSPS.DataSource = DT_SeeSps
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Успешно.")
                End Using
            End If
        Catch ex As Exception
            If TypeOf DGVSPS.DataSource Is DataTable Then CType(DGVSPS.DataSource, DataTable).Rows.Clear()
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Произошла ошибка при обращении к базе данных." & vbCrLf _
                                     & Strings.Left(ex.ToString, 200))
                End Using
            End If
        End Try


        ' An empty written-off list shows its own message and blocks deletion, so vIdRow from
        ' the other grid cannot be used here.
        If DT_SeeSps.Rows.Count <= 0 Then
            LblMsgMTO.Visible = False
            LblMsgSPS.Visible = True
            BttDelUch.Enabled = False

        Else
            LblMsgMTO.Visible = False
            LblMsgSPS.Visible = False
            BttDelUch.Enabled = True
            ' Встанем на первую строку DGV...
            DGVSPS.CurrentCell = DGVSPS.Rows.Item(0).Cells(1)
        End If

    End Sub

    ' Процедура приводит в божеский вид DGV списанных учебников (Spisanie)...
    Private Sub ProcViewDGVSPS()
        If DGVSPS.Columns.Count < 8 Then Exit Sub
        ' Column indices follow the order of the SELECT in ProcTabSPS. Reordering that query
        ' shifts every index here and in BttWinState_Click.
        DGVSPS.Columns(0).Visible = False  ' Делаем невидимым стоблец с Primary Key (id) - он нужен нам, чтобы отследить, какую запись нужно удалить
        DGVSPS.Columns(1).HeaderText = "Ктлж.№"
        DGVSPS.Columns(2).HeaderText = "Учебник"
        DGVSPS.Columns(3).HeaderText = "Кл."
        DGVSPS.Columns(4).HeaderText = "Автор"
        DGVSPS.Columns(5).HeaderText = "Издатель"
        DGVSPS.Columns(6).HeaderText = "Колво"
        DGVSPS.Columns(7).HeaderText = "Прт.№"
        DGVSPS.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        ' When maximized, widths come from Fill mode set in BttWinState_Click.
        If MinMax = False Then
            ' Если форма открыта в нормальном виде, то задаем ширину столбцов в пикселах вручную, на подредактированный вкус
            DGVSPS.Columns(1).Width = 100
            DGVSPS.Columns(2).Width = 220
            DGVSPS.Columns(3).Width = 60
            DGVSPS.Columns(4).Width = 222
            DGVSPS.Columns(5).Width = 120
            DGVSPS.Columns(6).Width = 80
            DGVSPS.Columns(7).Width = 60
        End If

    End Sub

    ' Процедура приводит в божеский вид DGV учебников Мат-Базы (SchoolBook)...
    Private Sub ProcViewDGVMTO()
        If DGVMTO.Columns.Count < 9 Then Exit Sub


        ' Indices follow the SELECT in ProcTabMTO. Column 8 (obmen) stays hidden but is still read
        ' by BttSharedInfo_Click.
        DGVMTO.Columns(0).Visible = False  ' Делаем невидимым стоблец с Primary Key (id) - он нужен нам, чтобы отследить, какую запись нужно удалить
        DGVMTO.Columns(8).Visible = False  ' также делаем невидимым поле Обменный фонд
        DGVMTO.Columns(1).HeaderText = "Ктлж.№"
        DGVMTO.Columns(2).HeaderText = "Учебник"
        DGVMTO.Columns(3).HeaderText = "Кл."
        DGVMTO.Columns(4).HeaderText = "Автор"
        DGVMTO.Columns(5).HeaderText = "Издатель"
        DGVMTO.Columns(6).HeaderText = "Колво"
        DGVMTO.Columns(7).HeaderText = "Прт.№"
        DGVMTO.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVMTO.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVMTO.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        If MinMax = False Then
            ' Если форма открыта в нормальном виде, то задаем ширину столбцов в пикселах вручную, на подредактированный вкус
            DGVMTO.Columns(1).Width = 100
            DGVMTO.Columns(2).Width = 220
            DGVMTO.Columns(3).Width = 60
            DGVMTO.Columns(4).Width = 222
            DGVMTO.Columns(5).Width = 120
            DGVMTO.Columns(6).Width = 80
            DGVMTO.Columns(7).Width = 60
        End If
    End Sub

    ' Закрытие формы
    Private Sub FormDelBoocks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(TimeString & "  FormDelBooks unLoad - ok.")
            End Using
        End If
        ' Clears the open flag and gives control back to FormGeneral.
        FormBooksDelOpen = False ' Форма FormBooksDel - закрыта (false - закрыта, True - открыта)
        FormGeneral.Enabled = True  ' включаем FormGeneral
        FormGeneral.Focus()
        Me.Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' The details form is closed first so that it does not outlive the form that disabled itself
    ''' while showing it.
    ''' </summary>
    Private Sub FormBooksDel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If FormBooksDelInfoOpen = True Then ' Проверяем, закрыта ли форма Подробно (FormBooksDelInfo)
            ' если не закрыта (открыта) - закрываем...
            FormBooksDelInfo.Close()
        End If
    End Sub

    ' Загрузка формы
    Private Sub FormDelBoocks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBooksDelOpen = True ' Форма FormBooksDel - открыта (false - закрыта, True - открыта)

        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(vbCrLf & TimeString & "  FormDelBooks Load - Ok.")
            End Using
        End If

        ' The designer already leaves this unchecked, so the assignment raises no CheckedChanged
        ' and does not trigger an extra MtoSee.
        ChkBoxFond.Checked = False ' Устанавливаем свойство переключателя
        ' задаем начальные условия: высота заголовков, шрифты и цвета
        DGVMTO.ColumnHeadersHeight = 35
        DGVMTO.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVMTO.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)
        DGVSPS.ColumnHeadersHeight = 35
        DGVSPS.ColumnHeadersDefaultCellStyle.BackColor = Color.LightSkyBlue
        DGVSPS.ColumnHeadersDefaultCellStyle.Font = New Font("", 11)

        ' загружаем DGV
        SpsSee()
        MtoSee()

    End Sub


    Private Sub BttMTO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttMTO.Click
        MtoSee()
    End Sub

    ''' <summary>
    ''' Shows the stock grid for the stock chosen by ChkBoxFond and refills it from the database on
    ''' every call.
    ''' </summary>
    Private Sub MtoSee()
        ' Собираем кучу элементов в кучу...
        LblMsgMTO.Visible = False
        LblMsgSPS.Visible = False
        ' The exchange toggle works only on the stock view; SpsSee disables it.
        ChkBoxFond.Enabled = True

        ' Что показываем...
        If ChkBoxFond.Checked = False Then  ' Собственный фонд
            ' Пишем в Лог-файл...
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Вкладка удаления сведений об учебниках: собственный фонд.")
                End Using
            End If
        Else
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Вкладка удаления сведений об учебниках: обменный фонд.")
                End Using
            End If
        End If

        If ChkBoxFond.Checked = True Then
            LblNameForm.Text = "Удаление сведений об учебниках: обменный фонд"
        Else
            LblNameForm.Text = "Удаление сведений об учебниках: собственный фонд"
        End If
        LblNameForm.BackColor = Color.PaleGreen
        DGVSPS.Visible = False
        DGVSPS.Enabled = False
        DGVMTO.Visible = True
        DGVMTO.Enabled = True

        ' Процедура заполняет список учебников в таблице...
        ProcTabMTO()

        ' Процедура приводит в божеский вид DGV учебников (таблица Mat-base)...
        ProcViewDGVMTO()


        vTableSelect = "SchoolBook"
    End Sub

    Private Sub BttSPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttSPS.Click
        ' Пишем в Лог-файл...
        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(TimeString & "  Вкладка удаления сведений об учебниках: списанные.")
            End Using
        End If

        SpsSee()
    End Sub

    ''' <summary>
    ''' Shows the written-off grid and refills it on every call.
    ''' </summary>
    Private Sub SpsSee()

        ' Собираем кучу элементов в кучу...
        LblMsgMTO.Visible = False
        LblMsgSPS.Visible = False
        ChkBoxFond.Enabled = False
        LblNameForm.Text = "Удаление сведений об учебниках: списанные"
        LblNameForm.BackColor = Color.LightSalmon
        DGVSPS.Visible = True
        DGVSPS.Enabled = True
        DGVMTO.Visible = False
        DGVMTO.Enabled = False

        ' Процедура заполняет список учебников в таблице...
        ProcTabSPS()

        ' Процедура приводит в божеский вид DGV учебников...
        ProcViewDGVSPS()

        vTableSelect = "Spisanie"
    End Sub

    Private Sub BttSharedInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttSharedInfo.Click
        ' Visibility decides which grid is active, because only one grid is visible at a time.
        If DGVSPS.Visible = True Then
            If Nothing Is DGVSPS.CurrentRow Then Exit Sub
            ' BookDelInf_2 tells FormBooksDelInfo which source to read: "SPS" for written-off,
            ' "MTO" for own stock, "OBMN" for exchange stock. BookDelInf_1 carries the row id.
            BookDelInf_2 = "SPS" ' передаем в FormBooksDelInfo таблицу для вывода информации
            BookDelInf_1 = DGVSPS.CurrentRow.Cells(0).Value ' передаем в FormBooksDelInfo id экземпляра учебника
            FormBooksDelInfo.Show(Me)
            ' This form stays disabled while the details form is open.
            Me.Enabled = False

        ElseIf DGVMTO.Visible = True Then
            If Nothing Is DGVMTO.CurrentRow Then Exit Sub
            ' Cells(8) is the hidden obmen column of the stock query.
            If DGVMTO.CurrentRow.Cells(8).Value = False Then  ' Собственный фонд
                BookDelInf_2 = "MTO"
            Else
                BookDelInf_2 = "OBMN"
            End If

            BookDelInf_1 = DGVMTO.CurrentRow.Cells(0).Value ' передаем в FormBooksDelInfo id учебника
            FormBooksDelInfo.Show(Me)
            Me.Enabled = False
        End If
    End Sub

    Private Sub DGVSPS_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVSPS.CellContentDoubleClick
        ' A double-click goes through the same path as the details button, including its null-row
        ' check.
        BttSharedInfo.PerformClick()
    End Sub

    Private Sub DGVMTO_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVMTO.CellContentDoubleClick
        BttSharedInfo.PerformClick()
    End Sub

    ''' <summary>
    ''' Focusing on hover lets the mouse wheel scroll the grid without a click first.
    ''' </summary>
    Private Sub DGVMTO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVMTO.MouseEnter
        DGVMTO.Focus()
    End Sub

    Private Sub DGVSPS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSPS.MouseEnter
        DGVSPS.Focus()
    End Sub

    Private Sub DGVMTO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVMTO.MouseLeave
        Me.Focus()
    End Sub

    Private Sub DGVSPS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSPS.MouseLeave
        Me.Focus()
    End Sub

    Private Sub DGVMTO_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVMTO.SelectionChanged
        ' CurrentRow is Nothing while the grid is being rebound or is empty.
        If Nothing Is DGVMTO.CurrentRow Then Exit Sub
        vIdRow = DGVMTO.CurrentRow.Cells(0).Value
    End Sub

    Private Sub DGVSPS_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVSPS.SelectionChanged
        If Nothing Is DGVSPS.CurrentRow Then Exit Sub
        vIdRow = DGVSPS.CurrentRow.Cells(0).Value
    End Sub


    Private Sub BttDelUch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttDelUch.Click

        ' Окно-предупреждение...
        Dim Mes_1 As MsgBoxResult = MsgBox("Производится удаление сведений о выбранном учебнике из базы данных." &
                                             vbCrLf & vbCrLf & "Подтверждаете удаление?" _
                                             , MsgBoxStyle.Critical + MsgBoxStyle.YesNo, _
                                             "Школьная БИБЛИОТЕКА")

        If LogEnabled = True Then
            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogStr.WriteLine(TimeString & "  Предлагаем удалить выбранный учебник.")
            End Using
        End If

        ' Если отказываемся - выходим...
        If Mes_1 = MsgBoxResult.No Then
            If LogEnabled = True Then
                Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogStr.WriteLine(TimeString & "  Получен отказ. Учебник не удален.")
                End Using
            End If
        Else

            ' The target table is whichever view was loaded last, not which grid has focus.
            Select Case vTableSelect
                Case "SchoolBook"
                    If LogEnabled = True Then
                        Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogStr.WriteLine(TimeString & "  Получено согласие. Удаляем учебник.")
                        End Using
                    End If
                    Dim CmdDelLibrary As OleDbCommand
                    ' vIdRow is an Integer, so only digits are concatenated into the statement.
                    CmdDelLibrary = New OleDbCommand("DELETE * FROM [SchoolBook] WHERE [SchoolBook].[id]= " & vIdRow, LclConStr)

                    Try
                        ' Открываем соединияем...
                        LclConStr.Open()
                        CmdDelLibrary.ExecuteNonQuery()

                        LclConStr.Close() ' Закрыть соединение...
                        ' After the message, ProcTabMTO refills the grid. The deleted row
                        ' disappears and the first row becomes current, which updates vIdRow.
                        If LogEnabled = True Then
                            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                LogStr.WriteLine(TimeString & "  Выбранный учебник успешно удален из базы данных.")
                            End Using
                        End If
                        MsgBox("Выбранный учебник успешно удален из базы данных.", _
                                  MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

                        ' перезагружаем DGV
                        ProcTabMTO()
                        ProcViewDGVMTO()

                    Catch ex As Exception
                        LclConStr.Close() ' Закрыть соединение...
                        MsgBox("Ошибка при удалении учебника из базы данных.", _
                               MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
                        If LogEnabled = True Then
                            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                LogStr.WriteLine(TimeString & _
                                                  "  Ошибка при удалении учебника из базы данных (таблица SchoolBook).")
                            End Using
                        End If
                    End Try

                Case "Spisanie"
                    ' The flag is set before the questions are asked. Even when the user answers
                    ' No, later deletions in this session skip both warnings and go straight to
                    ' DELETE.
                    If AhtungMsg = 0 Then
                        AhtungMsg = 1 ' Окно-предупреждение выводится только при первом сеансе вкладки - чтоб не затешней.
                        Dim MesAhtung_1 As MsgBoxResult = MsgBox("ОБРАТИТЕ ВНИМАНИЕ!" & vbCrLf & vbCrLf & "После удаления списанных ранее учебников они не будут принимать участия в формировании КСУ!" & _
                                                         vbCrLf & vbCrLf & "Продолжить?", MsgBoxStyle.Critical + _
                                                         MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                        ' Answering No to either warning ends the click without deleting, although
                        ' the first confirmation was already answered Yes.
                        If MesAhtung_1 = MsgBoxResult.No Then Exit Sub
                        Dim MesAhtung_2 As MsgBoxResult = MsgBox("ОБРАТИТЕ ВНИМАНИЕ!" & vbCrLf & vbCrLf & "После удаления списанных ранее учебников возможно возникновение ошибок в разлчных алгоритмах учета!" & _
                                                                 vbCrLf & vbCrLf & "Продолжить?", MsgBoxStyle.Critical + _
                                                                 MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                        If MesAhtung_2 = MsgBoxResult.No Then Exit Sub
                    End If

                    Dim CmdDelSpis As OleDbCommand
                    ' Deletes only the one Spisanie row with the selected id; no other table is
                    ' touched here.
                    CmdDelSpis = New OleDbCommand("DELETE * FROM [Spisanie] " & _
                                              " WHERE [Spisanie].[id]= " & vIdRow, LclConStr)

                    Try
                        ' Открываем соединияем...
                        LclConStr.Open()
                        CmdDelSpis.ExecuteNonQuery()
                        LclConStr.Close() ' Закрыть соединение...
                        ' After the message, ProcTabSPS refills the written-off grid and moves the
                        ' selection to its first row.
                        If LogEnabled = True Then
                            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                LogStr.WriteLine(TimeString & "  Выбранный учебник успешно удален из базы данных.")
                            End Using
                        End If
                        MsgBox("Выбранный учебник успешно удален из базы данных", MsgBoxStyle.OkOnly + _
                               MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")

                        ' перезагружаем DGV
                        ProcTabSPS()
                        ProcViewDGVSPS()

                    Catch ex As Exception
                        LclConStr.Close() ' Закрыть соединение...
                        MsgBox("Ошибка при удалении учебника из базы данных.", _
                               MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
                        If LogEnabled = True Then
                            Using LogStr As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                LogStr.WriteLine(TimeString & _
                                                  "  Ошибка при удалении учебника из базы данных (таблица Spisanie).")
                            End Using
                        End If

                    End Try
            End Select
        End If
    End Sub

    Private Sub BttESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    ' ================ Кнопки крестик //===================
    ' Выход из формы
    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttClose.MouseEnter
        ' Raising the panel keeps the hover colours of the button above neighbouring controls.
        PanBttClose.BringToFront()
    End Sub

    ' Развернуть окно на весь экран / вернуть обычный размер
    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' The caption changes only while the mouse is over the button; MouseLeave puts it back.
        BttWinState.Text = "| |"
    End Sub

    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub

    Private Sub BttWinState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttWinState.Click

        ' In Fill mode the columns share the grid width. Only the narrow number, class, count and
        ' party columns get explicit widths.
        If MinMax = False Then
            WindowState = FormWindowState.Maximized
            MinMax = True

            ' Что делать с DGV
            DGVMTO.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVMTO.Columns(1).Width = 90
            DGVMTO.Columns(6).Width = 80
            DGVMTO.Columns(3).Width = 60
            DGVMTO.Columns(7).Width = 60

            DGVSPS.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVSPS.Columns(1).Width = 90
            DGVSPS.Columns(6).Width = 80
            DGVSPS.Columns(3).Width = 60
            DGVSPS.Columns(7).Width = 60
        Else
            WindowState = FormWindowState.Normal
            MinMax = False

            ' Что делать с DGV
            DGVMTO.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVSPS.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Fill mode is turned off, and the fixed widths from the ProcViewDGV procedures are
            ' applied again because the Fill widths would otherwise remain.
            ProcViewDGVMTO()
            ProcViewDGVSPS()
        End If
    End Sub

    Private Sub FormBooksDel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' A double-click on the form surface toggles maximize like the button does.
        BttWinState.PerformClick()
    End Sub

    Private Sub ChkBoxFond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxFond.CheckedChanged
        ' Удаление учебника обменного фонда деблокируем...
        If ChkBoxFond.Checked = True Then
            ChkBoxFond.Text = "Свой фонд"
            LblNameForm.Text = "Удаление сведений об учебниках: обменный фонд"
            ' Exchange stock is meant to be removed on another form; this message only warns and
            ' does not block deletion here.
            MsgBox("ВНИМАНИЕ!!!" & vbCrLf & vbCrLf & _
                   "Удаляйте учебники обменного фонда только на соответствующей форме: Меню УЧЕБНИКИ >>> ВОЗВРАТ ЧУЖИХ УЧЕБНИКОВ В ФОНД", MsgBoxStyle.Critical, _
                   "Школьная БИБЛИОТЕКА")
            BttMTO.Enabled = False
            BttSPS.Enabled = False
            MtoSee()
        ElseIf ChkBoxFond.Checked = False Then
            ChkBoxFond.Text = "Обменник"
            LblNameForm.Text = "Удаление сведений об учебниках: собственный фонд"
            BttMTO.Enabled = True
            BttSPS.Enabled = True
            MtoSee()
        End If

    End Sub
End Class
