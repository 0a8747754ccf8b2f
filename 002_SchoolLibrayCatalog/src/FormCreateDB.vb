' Builds a new local catalogue database from a shared MySQL server, with the user waiting on this
' form. The Shown handler drives the whole sequence on the UI thread. It calls ProcStandBySRV to
' read the server's availability flag and may wait out a 30-tick countdown from TimerConnectDB
' before checking once more. It then writes the template database from an embedded resource,
' stores the server's FPU version in it and calls CreateLocalFPU to copy every server FPU row into
' it. The steps talk to each other through the string code in exCreateFPU and the flags
' AccessDbSrv, SecodConnct and OkCreateFPU. Failure paths enable the close buttons so the user can
' leave.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Text

Public Class FormCreateDB
    ''' <summary>
    ''' Переменные управляющие основным процессом формы
    ''' </summary>
    ''' <remarks></remarks>
    Dim OkCreateFPU As Boolean = False             ''Флаг контроля заполнения таблиц ФПУ
    ''' <summary>
    ''' Result code read by the Shown handler to choose what to do next: "" while undecided,
    ''' "AccessDbError" when the availability query failed, "fail_read_srv" or "fail_writer_lcl"
    ''' when CreateLocalFPU failed, and "ok" after every row was inserted. Load clears it.
    ''' </summary>
    Dim exCreateFPU As String = ""                 ''Переменная хранения информации о невозможности завершить создание ФПУ
    ''' <summary>
    ''' Set by ProcStandBySRV, and True only when the server's StandBy flag reads True; False
    ''' together with an empty exCreateFPU means maintenance rather than a query error.
    ''' </summary>
    Dim AccessDbSrv As Boolean = False             ''Флаг контроля готовности коллективного сервера
    ''' <summary>
    ''' Set to True by the timer when the countdown reaches zero; the Shown handler pumps messages
    ''' until then.
    ''' </summary>
    Dim SecodConnct As Boolean = False             ''Флаг контроля осуществления повторного запроса при недоступности сервера

    Private Sub Me_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'Обеспечивает перетаскивание формы мышью
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Sends WM_NCLBUTTONDOWN (&HA1) with HTCAPTION (2), so Windows treats a left-button drag
        ' anywhere on the form as a drag of the title bar.
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), New IntPtr(0)))
        ' Capture is released so the system's own move loop can take over the mouse.
        Me.Capture = False
    End Sub

    ''' <summary>
    ''' Проверяем состояние коллективного сервера
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub ProcStandBySRV()
        'Сообщаем в журнал данные о состоянии кол. сервера
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  Проверяем доступность серверной базы данных...")
            End Using
        End If

        ' Only the first column of the first returned row is used as the server's on/off flag.
        Dim comProcStandBy As MySqlCommand = New MySqlCommand("SELECT `StandBy`.`dbonoff` FROM `StandBy`", JobConStr)
        Dim adpProcStandBy As MySqlDataAdapter = New MySqlDataAdapter(comProcStandBy)
        Dim dtblProcStandBy As DataTable = New DataTable
        Try
            'Заполняем поля ддатаадаптера данными из первичного запроса к коллективному серверу
            adpProcStandBy.Fill(dtblProcStandBy)
        Catch ex As Exception
            ' A failed Fill may leave the shared server connection open; it is closed so later
            ' commands on it start clean.
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            If LogEnabled Then
                Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Не удалось выяснить доступность коллективной базы данных: " & vbNewLine & Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось подключиться к удалённой базе данных." & vbNewLine & _
                       "Сообщите Разработчику о возникшей ошибке.", vbOKOnly + vbExclamation, "Школьная БИБЛИОТЕКА")
            ' This code tells the Shown handler to stop at once, with no maintenance wait, because
            ' the user has already been told about the error.
            exCreateFPU = "AccessDbError"
            AccessDbSrv = False
            ' The close buttons are enabled here because no later step will run after a query
            ' failure.
            PanBttClose.Enabled = True
            BttMeClose.Enabled = True
            Exit Sub
        End Try

        ' Any value other than True is treated as maintenance, which makes the Shown handler start
        ' the 30-tick countdown and then call this method once more.
        If dtblProcStandBy(0)(0) = True Then
            'Устанавливаем прочие необходимые переменные, если сервер доступен (уд = true)
            AccessDbSrv = True
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Ответ получен. Удаленная база данных доступна для подключений.")
                End Using
            End If
        Else
            ' exCreateFPU is left as it was, so the caller can tell a maintenance reply apart from
            ' a failed query.
            AccessDbSrv = False
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Ответ получен. Удаленная база данных находится на техобслуживании." & _
                    "Будет выполнена повторная попытка подключения через 30 секунд.")
                End Using
            End If
        End If
    End Sub

    ''' <summary>
    ''' Полностью заполняем таблицы файла локальной базы данных
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CreateLocalFPU()
        ' Copies the whole server FpuServ table into the local FPU table one row at a time and
        ' reports the result through exCreateFPU and OkCreateFPU; the close buttons are enabled
        ' here only on a read failure.
        If LogEnabled Then
            Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  Начинаем заполнение таблиц локальной версии ФПУ...")
            End Using
        End If

        'Формируем буферную строку для удобства внесения в локальную базу
        Dim Get_FpuList As String = "SELECT * FROM `FpuServ`"
        ' The full table is loaded into memory before any local write starts, so a read failure
        ' leaves the local file untouched.
        Dim com2 As MySqlCommand = New MySqlCommand(Get_FpuList, JobConStr)
        Dim adp2 As MySqlDataAdapter = New MySqlDataAdapter(com2)
        Dim dtbl2 As DataTable = New DataTable
        Try
            adp2.Fill(dtbl2)
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            If LogEnabled Then
                Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Не удалось получить сведения об учебниках с коллективного сервера..." & _
                                        vbNewLine & ex.ToString)
                End Using
            End If
            ' No local rows have been written at this point, which is why the Shown handler can
            ' retry this code without rebuilding the template file.
            exCreateFPU = "fail_read_srv"
            PanBttClose.Enabled = True
            BttMeClose.Enabled = True
            Exit Sub
        End Try

        If LogEnabled Then
            Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  Ответ получен. Формируем локальную версию ФПУ...")
            End Using
        End If

        Dim FpuCreate As String = ""
        Dim cmdfpu As New OleDb.OleDbCommand
        ' The bar's top is the last row index because Value is set to the loop index; for example,
        ' 500 rows give Maximum 499, and inserting the final row sets Value to 499.
        ProgressBar1.Maximum = dtbl2.Rows.Count - 1
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        ' Pumps messages so the progress bar appears before the long insert loop blocks the UI
        ' thread.
        Application.DoEvents()

        ' One connection stays open for every insert; it is closed after the loop or in the
        ' failure handler.
        LclConStr.Open()           'Открываем соединение с локальной базой
        For fpus As Integer = 0 To dtbl2.Rows.Count - 1
            ' OleDb matches ? placeholders by position, not by name, so the first 14 columns of
            ' each server row must come in the same order as the fields listed here.
            FpuCreate = "INSERT INTO [FPU]([id],[number],[autor],[title],[klass],[izdatel],[oblastid]," &
            "[predmetid],[uchstupen],[type],[inoutfpu],[www1],[isbn],[note]) VALUES"
            FpuCreate &= "(?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' A new command is built for each row, so parameters from the previous row never carry
            ' over.
            cmdfpu = New OleDb.OleDbCommand(FpuCreate, LclConStr)
            For fpuCol As Integer = 0 To 13
                ' Column indexes 0 to 13 fill the 14 placeholders in order; the "@p" names only
                ' label the parameters.
                cmdfpu.Parameters.AddWithValue("@p" & fpuCol, dtbl2(fpus)(fpuCol))
            Next
            Try
                cmdfpu.ExecuteNonQuery()
                ' Progress moves only after a row is inserted, so on a failure the bar shows the
                ' last row that was stored.
                ProgressBar1.Value = fpus
            Catch ex As Exception
                If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
                If LogEnabled Then
                    Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  Не удалось записать данные ФПУ в локальную базу..." & vbNewLine & _
                                            "Сбой на строке №" & fpus & vbNewLine & vbNewLine & Strings.Left(ex.ToString, 250))
                    End Using
                End If
                ' Insertion stops at the first failing row, and rows already inserted stay in the
                ' file; the Shown handler therefore rebuilds the template before a retry of this
                ' case.
                exCreateFPU = "fail_writer_lcl"
                Exit Sub
            End Try
        Next
        LclConStr.Close()
        ' Both markers are set together; the wait loop in the Shown handler ends on either of
        ' them.
        exCreateFPU = "ok"
        OkCreateFPU = True           'Устанавливаем окончание работ по созданию ФПУ
    End Sub

    ''' <summary>
    ''' Finishes a retry of CreateLocalFPU. On "ok" it repeats the success steps of the Shown
    ''' handler; on any other code it only enables closing, so each failure is retried once.
    ''' </summary>
    Private Sub FinishRetryFPU()
        If exCreateFPU = "ok" Then
            LblInfo4.Visible = True
            LblInfo3.Text = "Заполнение таблиц ФПУ успешно завершено"
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Заполнение таблиц локальной версии ФПУ успешно завершено.")
                End Using
            End If
            ' The filled run file overwrites the working database file.
            File.Copy(FlPthRunDB, FlPthWrkDB, True)
            PanStart.Enabled = False
            PanStart.Visible = False
            PanFinish.Visible = True
            PanFinish.Enabled = True
            BttMeClose.BackColor = Color.Silver
        End If
        PanBttClose.Enabled = True
        BttMeClose.Enabled = True
    End Sub

    Private Sub FormCreateDB_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  FormCreateDB unLoad - Ok.")
            End Using
        End If
        Try
            ' Any exception from enabling the main form again is ignored so the form can finish
            ' closing.
            FormGeneral.Enabled = True
        Catch
        End Try
    End Sub

    Private Sub FormCreateDB_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Set on every close, whatever the outcome of the creation process.
        SetupRestart = True
    End Sub

    Private Sub FormCreateDB_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Resets the completion flag and the result code each time the form loads, so codes from
        ' an earlier run do not steer the Shown handler.
        CrDbComplt = False
        exCreateFPU = ""
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(vbNewLine & TimeString & "  FormCreateDB Load - Ok.")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Runs the whole creation sequence after the form becomes visible, on the UI thread; the
    ''' DoEvents calls and Sleep pauses let labels and the progress bar repaint between steps.
    ''' </summary>
    Private Sub FormCreateDB_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Call ProcStandBySRV()
        ' Maintenance case: the server answered but reported itself unavailable, as opposed to the
        ' query failing.
        If (AccessDbSrv = False) And (exCreateFPU <> "AccessDbError") Then
            LblNoConnctInfo.Visible = True
            LblInfo1.Visible = False
            MsgBox("Коллективная база данных находится на техобслуживании." & vbNewLine &
                "Будет выполнена повторная попытка соединения.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            ' The countdown starts at 30, and TimerConnectDB lowers it by one per tick.
            LblCountDown.Text = 30
            LblCountDown.Visible = True
            LblCountDown.Enabled = True
            TimerConnectDB.Enabled = True
            ' Pumps messages until the timer's 30th tick sets SecodConnct, so the form keeps
            ' redrawing the countdown during the wait.
            Do Until SecodConnct = True
                Application.DoEvents()
            Loop
            LblNoConnctInfo.Visible = False
            LblInfo1.Visible = True
            Application.DoEvents()
            'Снова проверяем готовность сервера
            ProcStandBySRV()
            If (AccessDbSrv = False) And (exCreateFPU <> "AccessDbError") Then
                LblInfo1.Visible = False
                MsgBox("Коллективная база данных находится на техобслуживании." & vbNewLine &
                       "Попробуйте запустить программу через пару минут...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                PanBttClose.Enabled = True
                BttMeClose.Enabled = True
                Exit Sub
            End If
        End If

        ' After a failed availability query, ProcStandBySRV has already shown the error and
        ' enabled the close buttons.
        If exCreateFPU = "AccessDbError" Then Exit Sub

        'Выполняем копирование файла ФПУ в папку программы
        My.Computer.FileSystem.WriteAllBytes(FlPthRunDB, My.Resources.Resource1.TMPLNEWDB, False)

        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  Создание новой базы данных успешно завершено.")
            End Using
        End If
        LblInfo2.Visible = True
        Application.DoEvents()
        Threading.Thread.Sleep(500)              'Для увеличения заметности происходящего))

        LblInfo3.Visible = True       'Напоминаем оператору чем мы тут вообще занимаемся))
        ProgressBar1.Visible = True
        Threading.Thread.Sleep(1000)
        Application.DoEvents()

        'Проверяем номер актуальной версии ФПУ и заносим в локальную базу
        If LogEnabled Then
            Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  Запрашиваем с сервера номер актуальной версии ФПУ...")
            End Using
        End If

        ' The first value of the server's Version table is shown in the label and then stored in
        ' the local database.
        Dim comFpuver As MySqlCommand = New MySqlCommand("SELECT `Version`.`fpuversn` FROM `Version`", JobConStr)
        Dim adpFpuver As MySqlDataAdapter = New MySqlDataAdapter(comFpuver)
        Dim dtblFpuver As DataTable = New DataTable
        Try
            'Заполняем поля ддатаадаптера данными из первичного запроса к коллективному серверу
            adpFpuver.Fill(dtblFpuver)
            LblVersionInfo.Text &= dtblFpuver(0)(0).ToString
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            If LogEnabled Then
                Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Не удалось получить данные о версии ФПУ с коллективного сервера: " & vbNewLine & _
                                                                                                                    Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось выяснить версию ФПУ на коллективном сервере." & vbNewLine & _
                       "Сообщите Разработчику о возникшей ошибке.", vbOKOnly + vbExclamation, "Школьная БИБЛИОТЕКА")
            PanBttClose.Enabled = True
            BttMeClose.Enabled = True
            Exit Sub
        End Try

        ' With no WHERE clause, the fpu field is set on every row of the local Version table.
        Dim cmdversy As OleDb.OleDbCommand = New OleDb.OleDbCommand("UPDATE [Version] SET [fpu] = ?", LclConStr)
        cmdversy.Parameters.AddWithValue("@fpu", dtblFpuver(0)(0))
        Try
            ' The local connection is opened and closed around this single command, because
            ' CreateLocalFPU opens the same connection itself and needs it closed.
            LclConStr.Open()
            cmdversy.ExecuteNonQuery()
            LclConStr.Close()
        Catch ex As Exception
            If LclConStr.State = ConnectionState.Open Then LclConStr.Close()
            If LogEnabled Then
                Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Не удалось записать версию ФПУ в локальную базу..." & vbNewLine & _
                                        Strings.Left(ex.ToString, 250))
                End Using
            End If
            MsgBox("Не удалось записать версию ФПУ в локальную базу данных." & vbNewLine & _
                   "Продолжать без данного действия нельзя.", vbOKOnly + vbExclamation, "Школьная БИБЛИОТЕКА")
            'Стираем все записи и прерываем операции закрытием формы
            Try
                ' Both the run and working files are removed so no half-built database is left
                ' behind; any delete error is only logged.
                File.Delete(FlPthRunDB)
                File.Delete(FlPthWrkDB)
            Catch ex1 As Exception
                If LogEnabled Then
                    Using LogWriter As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & Strings.Left(ex1.ToString, 250))
                    End Using
                End If
            End Try
            Application.DoEvents()
            PanBttClose.Enabled = True
            BttMeClose.Enabled = True
            Exit Sub
        End Try

        'Подготавливаем локальную базу к работе, вносим в неё содержимое ФПУ
        Call CreateLocalFPU()
        Do Until OkCreateFPU = True Or exCreateFPU <> ""
            Application.DoEvents()
        Loop

        'Обрабатываем сообщение о ходе/возможном сбое работы функции создания ФПУ
        If exCreateFPU = "ok" Then
            LblInfo4.Visible = True
            LblInfo3.Text = "Заполнение таблиц ФПУ успешно завершено"
            Application.DoEvents()
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Заполнение таблиц локальной версии ФПУ успешно завершено.")
                End Using
            End If
            Application.DoEvents()
            ' The working copy is made only after every row has been inserted successfully.
            File.Copy(FlPthRunDB, FlPthWrkDB, True)        'Копируем файл-шаблон как рабочую версию
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
            'Переключаем панели
            PanStart.Enabled = False
            PanStart.Visible = False
            PanFinish.Visible = True
            PanFinish.Enabled = True
            PanBttClose.Enabled = True
            BttMeClose.Enabled = True
            BttMeClose.BackColor = Color.Silver
        ElseIf exCreateFPU = "fail_read_srv" Then
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Непредвиденная ошибка произошла при чтении серверной версии ФПУ. " &
                                        "Запрашиваем повтор попытки...")
                End Using
            End If
            Dim InfoFailConnctRes As MsgBoxResult
            InfoFailConnctRes = MsgBox("Произошла непредвиденная ошибка при чтении серверной версии ФПУ." & vbNewLine &
                       "Повторить попытку еще раз?", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
            If InfoFailConnctRes = vbYes Then
                If LogEnabled Then
                    Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  Повторная попытка чтения данных с серверного ФПУ...")
                    End Using
                End If
                Threading.Thread.Sleep(1000)          'Для увеличения заметности происходящего))
                Application.DoEvents()
                Call CreateLocalFPU()
                Call FinishRetryFPU()
            Else
                ' When the user declines the retry, the run file is removed; the working copy has
                ' not been made on this path.
                File.Delete(FlPthRunDB)
                Application.DoEvents()
                PanBttClose.Enabled = True
                BttMeClose.Enabled = True
            End If
        ElseIf exCreateFPU = "fail_writer_lcl" Then
            If LogEnabled Then
                Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogWriter.WriteLine(TimeString & "  Непредвиденная ошибка при заполнении таблиц локальной версии ФПУ. " &
                                        "Запрашиваем повтор попытки...")
                End Using
            End If
            Dim InfoFailWriterRes As MsgBoxResult
            InfoFailWriterRes = MsgBox("Произошла непредвиденная ошибка при заполнении таблиц локальной версии ФПУ" & vbNewLine & _
                                       "Повторить попытку еще раз?", vbYesNo + vbInformation, "Школьная БИБЛИОТЕКА")
            If InfoFailWriterRes = vbYes Then
                If LogEnabled Then
                    Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogWriter.WriteLine(TimeString & "  Повторная попытка заполнения локального ФПУ...")
                    End Using
                End If
                'Подчищаем хвосты
                Try
                    File.Delete(FlPthRunDB)
                    File.Delete(FlPthWrkDB)
                Catch ex As Exception
                    If LogEnabled Then
                        Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                End Try
                Application.DoEvents()
                Threading.Thread.Sleep(1000)          'Для увеличения заметности происходящего))
                Application.DoEvents()
                ' The template is rewritten from the embedded resource, so the retried inserts
                ' start from a fresh copy of the template rather than the partly filled file.
                My.Computer.FileSystem.WriteAllBytes(FlPthRunDB, My.Resources.Resource1.TMPLNEWDB, False)
                Threading.Thread.Sleep(1000)          'Для увеличения заметности происходящего))
                Application.DoEvents()
                Call CreateLocalFPU()
                Call FinishRetryFPU()
            Else
                'Подчищаем хвосты
                Try
                    File.Delete(FlPthRunDB)
                    File.Delete(FlPthWrkDB)
                Catch ex As Exception
                    If LogEnabled Then
                        Using LogWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            LogWriter.WriteLine(TimeString & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                End Try
                Threading.Thread.Sleep(1000)          'Для увеличения заметности происходящего))
                Application.DoEvents()
                PanBttClose.Enabled = True
                BttMeClose.Enabled = True
            End If
        End If
    End Sub

    Private Sub BttMeClose_Click(sender As Object, e As System.EventArgs) Handles BttMeClose.Click
        'Выставляем флаг исполненности создания локальной базы данных/ФПУ
        CrDbComplt = True
        Me.Close()
    End Sub

    Private Sub BttESC_Click(sender As Object, e As System.EventArgs) Handles BttESC.Click
        'Выставляем флаг исполненности создания локальной базы данных/ФПУ
        CrDbComplt = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Обеспечиваем отсчет до повторной попытки подключения к серверной базе
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TimerConnectDB_Tick(sender As System.Object, e As System.EventArgs) Handles TimerConnectDB.Tick
        ' The label text is the countdown store: it is parsed, lowered by one and written back on
        ' each tick.
        LblCountDown.Text = CInt(LblCountDown.Text) - 1
        ' At zero the timer stops, the label resets to "30" and SecodConnct releases the wait loop
        ' in the Shown handler.
        If LblCountDown.Text = "0" Then
            TimerConnectDB.Enabled = False
            LblCountDown.Enabled = False
            LblCountDown.Visible = False
            LblCountDown.Text = "30"
            SecodConnct = True
        End If
    End Sub
End Class
