''' <summary>
''' Copies the running library database file to a timestamped .slfr backup, and can replace it with
''' a backup the user picks. Paths and flags come from VariablesKit: FlPthRunDB is the live file,
''' FlPthBkpDB is the default backup folder, UsngLanDB chooses between the local and client-server
''' branches, and LogEnabled gates the log lines written after each step. ChkBoxPatch moves both
''' saving and the restore dialog's start folder to a folder under the user's Documents, and
''' ChkBoxDeskTop adds a second copy on the Desktop. Load clears BkUpRestart and a successful
''' restore sets it, so that FormClosed then disposes this form and closes FormGeneral.
''' </summary>
Public Class FormBackUp

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Only a drag with the left button reaches the message call; other buttons and plain
        ' hovering return at once.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' On a mouse move with the left button held, this builds a message from the listed codes and
        ' passes it straight to the form's own WndProc.
        Me.WndProc(System.Windows.Forms.Message.Create(Me.Handle, &HA1, New IntPtr(&H2), IntPtr.Zero))
        ' Capture is released after the message has been handled, so the form does not keep
        ' holding the mouse.
        Me.Capture = False
    End Sub
    '-----------------------------------------------
    Private Sub BttESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC.Click
        ' Closing runs FormClosing and FormClosed below, so leaving by this button also writes the
        ' unload log line and sets StrtBkUpDB.
        Me.Close()
    End Sub
    '-----------------------------------------------
    Dim vDateName As String

    ''' <summary>
    ''' Profile root from which the Documents and Desktop targets are rebuilt on every save and the
    ''' restore dialog's Documents folder is taken.
    ''' </summary>
    Private vFolderPatch As String = Environment.GetFolderPath(System.Environment.SpecialFolder.UserProfile) 'далее по тексту - %УП%
    ''' <summary>
    ''' Holds the Documents backup folder until the first save. Load creates this folder, and each
    ''' save replaces the value with a full file path inside it.
    ''' </summary>
    Private vDocPatch As String = vFolderPatch & "\Documents\SchoolLibrayCatalog\BackUps"
    ''' <summary>
    ''' Follows the same pattern for the Desktop: a folder until a save, then the full path of the
    ''' extra Desktop copy.
    ''' </summary>
    Private vDTpPatch As String = vFolderPatch & "\Desktop"

    ''' <summary>
    ''' Saves a copy of FlPthRunDB under a name built from the current date and time. The local and
    ''' client-server blocks are the same except that the local one first refreshes FlPthWrkDB and
    ''' tests that file. After every copy succeeds the form closes; on any exception the error is
    ''' logged and shown and the form stays open for another try.
    ''' </summary>
    Private Sub BttCopyReserv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttCopyReserv.Click
        'с использованием локальной версии БД-----------------------
        If VariablesKit.UsngLanDB = False Then
            ' Overwrite is True, so an older temp copy is replaced. If FlPthRunDB is missing
            ' nothing is copied, and the test below sees only whatever FlPthWrkDB already held.
            If System.IO.File.Exists(VariablesKit.FlPthRunDB) = True Then System.IO.File.Copy(VariablesKit.FlPthRunDB, VariablesKit.FlPthWrkDB, True) 'Проверка наличия базы данных в рабочем каталоге и копирование файла рабочей БД из рабочей папки в папку временных файлов, для подготовки корректности передачи именной конструкции в имя файла копии

            ' The existence test is made on the temp copy, while the backups below are still read
            ' from FlPthRunDB.
            If System.IO.File.Exists(VariablesKit.FlPthWrkDB) = True Then 'Проверка наличия скопии файла базы данных в папке временных файлов
                'Получаем параметры времени сохранения скопии, подготавливаем дату для включения в название файла резервной копии
                Dim vTimeNow As Date = Now
                ' Assigning a Date to a String uses the current culture's general format. With a
                ' format of dd.MM.yyyy HH:mm:ss, the first ten characters are the date, and its
                ' dots become dashes.
                Dim vNewName As String = vTimeNow
                vNewName = Strings.Left(vNewName, 10)
                vNewName = Replace(vNewName, ".", "-")
                Dim vNewTime As String = vTimeNow
                ' The last eight characters are the time, so 14:05:09 becomes 14-05-09, because a
                ' colon can't appear in a Windows file name.
                vNewTime = Strings.Right(vNewTime, 8)
                vNewTime = Replace(vNewTime, ":", "-")

                ' vDateName is the class-level path of the last save to FlPthBkpDB and is shown in
                ' the success message. With the time above, the name ends in "14-05-09).slfr".
                ' FlPthBkpDB is joined with no separator, so the file lands inside that folder
                ' only if the value ends with a backslash.
                vDateName = VariablesKit.FlPthBkpDB & "SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr" 'Формируем переменную с полным путем к папке назначения, имени и расширения сохраняемой бд
                ' Before the first save these fields hold a folder and after it a full file path.
                ' They are built from vFolderPatch on every save, so a retry after a failed save
                ' does not add its file name to the last one.
                vDocPatch = vFolderPatch & "\Documents\SchoolLibrayCatalog\BackUps\SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr"
                vDTpPatch = vFolderPatch & "\Desktop\SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr"

                ' An unchecked ChkBoxPatch sends the copy to FlPthBkpDB. The ElseIf below covers
                ' the checked case, so exactly one of the two branches runs.
                If Not ChkBoxPatch.Checked Then
                    Try
                        ' File.Copy without overwrite throws IOException when the target already
                        ' exists, for example after two saves within the same second, and that
                        ' ends in the Catch below.
                        System.IO.File.Copy(VariablesKit.FlPthRunDB, vDateName) 'Копирование файла рабочей БД из рабочей папки в папку резервных копий под именем с текущими датой и временем 
                        MsgBox("Сохранена резервная копия базы данных в:" & vbCrLf & vDateName, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If VariablesKit.LogEnabled Then
                            ' Each log write opens the file in append mode as UTF-8, and the Using
                            ' block closes it again, so the log is not held open between entries.
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Резервная копия базы данных успешно создана.")
                            End Using
                        End If
                        ' The Desktop copy runs after the success message and log line. If it
                        ' throws, the Catch reports a failure even though the first copy already
                        ' exists.
                        If ChkBoxDeskTop.Checked Then System.IO.File.Copy(VariablesKit.FlPthRunDB, vDTpPatch)
                        ' Close is reached only when every requested copy has succeeded.
                        Close()
                    Catch ex As Exception
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                ' The log keeps the first 250 characters of the exception text;
                                ' the message box below shows the first 150.
                                LogSw.WriteLine(TimeString() & "  Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        MsgBox("Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & "Попробуйте выполнить резервное копирование еще раз." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                        ' Exit Sub keeps the form open for a retry. The client-server block is
                        ' skipped in any case, because UsngLanDB has not changed.
                        Exit Sub
                    End Try
                ElseIf ChkBoxPatch.Checked Then
                    Try
                        ' The target folder exists because Load created it, and the file name
                        ' matches the one built for FlPthBkpDB.
                        System.IO.File.Copy(VariablesKit.FlPthRunDB, vDocPatch) 'Копирование файла рабочей БД из рабочей папки в папку Документы (Мои документы) под именем с текущими датой и временем 
                        MsgBox("Сохранена резервная копия базы данных в:" & vbCrLf & vDocPatch, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Резервная копия базы данных успешно создана.")
                            End Using
                        End If
                        If ChkBoxDeskTop.Checked Then System.IO.File.Copy(VariablesKit.FlPthRunDB, vDTpPatch)
                        Close()
                    Catch ex As Exception
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        MsgBox("Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & "Попробуйте выполнить резервное копирование еще раз." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try
                End If
            Else
                ' Reached when no temp copy exists, for example when FlPthRunDB was missing and no
                ' earlier temp copy was left behind.
                If VariablesKit.LogEnabled Then
                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSw.WriteLine(TimeString() & "  Файл базы данных отсутствует, либо нет доступа к месту его расположения.")
                    End Using
                End If
                MsgBox("Файл базы данных отсутствует, либо нет доступа к месту его расположения." & vbCrLf & "Невозможно завершить резервное копирование...", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            End If
        End If
        'с использованием клиент-серверной версии БД-----------------------
        If VariablesKit.UsngLanDB Then
            If System.IO.File.Exists(VariablesKit.FlPthRunDB) = True Then 'Проверка наличия базы данных в рабочем каталоге
                'Получаем параметры времени сохранения скопии, подготавливаем дату для включения в название файла резервной копии
                Dim vTimeNow As Date = Now
                Dim vNewName As String = vTimeNow
                vNewName = Strings.Left(vNewName, 10)
                vNewName = Replace(vNewName, ".", "-")
                Dim vNewTime As String = vTimeNow
                vNewTime = Strings.Right(vNewTime, 8)
                vNewTime = Replace(vNewTime, ":", "-")

                vDateName = VariablesKit.FlPthBkpDB & "SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr" 'Формируем переменную с полным путем к папке назначения, имени и расширения сохраняемой бд
                vDocPatch = vFolderPatch & "\Documents\SchoolLibrayCatalog\BackUps\SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr"
                vDTpPatch = vFolderPatch & "\Desktop\SchLibDBWrk (" & vNewName & " " & vNewTime & ").slfr"

                ' As in the local block, an unchecked ChkBoxPatch means FlPthBkpDB and a checked
                ' one means the Documents folder.
                If Not ChkBoxPatch.Checked Then
                    Try
                        System.IO.File.Copy(VariablesKit.FlPthRunDB, vDateName) 'Копирование файла рабочей БД из рабочей папки в папку резервных копий под именем с текущими датой и временем 
                        MsgBox("Сохранена резервная копия базы данных в:" & vbCrLf & vDateName, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Резервная копия базы данных успешно создана.")
                            End Using
                        End If
                        ' A failure here is also reported as a failed backup, although the main
                        ' copy was already written.
                        If ChkBoxDeskTop.Checked Then System.IO.File.Copy(VariablesKit.FlPthRunDB, vDTpPatch)
                        Close()
                    Catch ex As Exception
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        MsgBox("Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & "Попробуйте выполнить резервное копирование еще раз." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try
                ElseIf ChkBoxPatch.Checked Then
                    Try
                        System.IO.File.Copy(VariablesKit.FlPthRunDB, vDocPatch) 'Копирование файла рабочей БД из рабочей папки в папку Документы (Мои документы) под именем с текущими датой и временем 
                        MsgBox("Сохранена резервная копия базы данных в:" & vbCrLf & vDocPatch, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Резервная копия базы данных успешно создана.")
                            End Using
                        End If
                        If ChkBoxDeskTop.Checked Then System.IO.File.Copy(VariablesKit.FlPthRunDB, vDTpPatch)
                        Close()
                    Catch ex As Exception
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                            End Using
                        End If
                        MsgBox("Произошла непредвиденная ошибка при попытке выполнить резервное копирование." & vbCrLf & "Попробуйте выполнить резервное копирование еще раз." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                        Exit Sub
                    End Try
                End If
            Else
                ' Reached when FlPthRunDB itself is missing or can't be reached.
                If VariablesKit.LogEnabled Then
                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSw.WriteLine(TimeString() & "  Файл базы данных отсутствует, либо нет доступа к месту его расположения.")
                    End Using
                End If
                MsgBox("Файл базы данных отсутствует, либо нет доступа к месту его расположения." & vbCrLf & "Невозможно завершить резервное копирование...", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            End If
        End If
    End Sub
    '-----------------------------------------------
    Private Sub BttBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBackUp.Click
        Dim vOpnDlg As MsgBoxResult = MsgBox("Уважаемый пользователь!." & vbCrLf & "Прежде, чем Вы продолжите, настоятельно рекомендуем Вам создать резервную копию рабочей базы данных." & vbCrLf & vbCrLf & _
                "Если это уже сделано - можно продолжить восстановление." & vbCrLf & vbCrLf & "ПРОДОЛЖИТЬ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.Question, "Школьная БИБЛИОТЕКА")
        If VariablesKit.LogEnabled Then
            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogSw.WriteLine(TimeString() & "  Предложение создать резервную копию перед восстановлением...")
            End Using
        End If
        ' The confirmation line is logged before the answer is examined, so it is written
        ' whichever button was pressed.
        Select Case vOpnDlg
            Case MsgBoxResult.No
                If VariablesKit.LogEnabled Then
                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSw.WriteLine(TimeString() & "  Получено согласие. Восстановление остановлено.")
                    End Using
                End If
            Case MsgBoxResult.Yes
                If VariablesKit.LogEnabled Then
                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSw.WriteLine(TimeString() & "  Получен отказ. Приступаем к восстановлению: выбор файла резервной копии...")
                    End Using
                End If

                ' The start folder follows ChkBoxPatch, so the dialog opens where the save button
                ' would have written. Load had already set FlPthBkpDB as the default.
                If ChkBoxPatch.Checked Then OpenFileBD.InitialDirectory = vFolderPatch & "\Documents\SchoolLibrayCatalog\BackUps"
                If Not ChkBoxPatch.Checked Then OpenFileBD.InitialDirectory = VariablesKit.FlPthBkpDB

                If OpenFileBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Overwrite is True, so the live file is replaced. The copy throws if that
                        ' file can't be written, and the Catch handles that case.
                        System.IO.File.Copy(OpenFileBD.FileName, VariablesKit.FlPthRunDB, True)
                        ' DoEvents lets the form process its pending messages before the modal
                        ' message box appears.
                        Application.DoEvents()
                        MsgBox("Рабочий файл базы данных успешно заменен выбранной резервной копией." & vbCrLf & "Для продолжения работы необходимо перезапустить программу.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        If VariablesKit.LogEnabled Then
                            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                LogSw.WriteLine(TimeString() & "  Рабочий файл базы данных успешно заменен выбранной резервной копией.")
                            End Using
                        End If
                        ' BkUpRestart tells FormClosed to dispose this form and close FormGeneral.
                        ' Hiding first keeps the window off screen while it closes.
                        VariablesKit.BkUpRestart = True
                        Me.Visible = False
                        Me.Close()
                    Catch ex As Exception
                        ' The exception is sorted by the name of the method that threw it. A
                        ' WinIOError origin is reported as the database being busy, and anything
                        ' else as an unexpected error. In both cases the form stays open.
                        Select Case ex.TargetSite.Name
                            Case "WinIOError"
                                MsgBox("В настоящий момент базу данных восстановить не возможно, так как она занята другими запросами." & vbCrLf & "Попробуйте перезапустить программу и выполнить восстановление из резервной копии еще раз.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                                If VariablesKit.LogEnabled Then
                                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                        LogSw.WriteLine(TimeString() & "  В настоящий момент базу данных восстановить не возможно, так как она занята другими запросами." & Strings.Left(ex.ToString, 250))
                                    End Using
                                End If
                            Case Else
                                MsgBox("При восстановлении базы данных произошла непредвиденная ошибка." & vbCrLf & "Попробуйте выполнить восстановление из резервной копии еще раз." & vbCrLf & vbCrLf & Strings.Left(ex.ToString, 150), MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
                                If VariablesKit.LogEnabled Then
                                    Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                                        LogSw.WriteLine(TimeString() & "  При восстановлении базы данных произошла непредвиденная ошибка." & Strings.Left(ex.ToString, 250))
                                    End Using
                                End If
                        End Select
                    End Try
                Else

                End If

        End Select
    End Sub

    Private Sub ChkBoxPatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkBoxPatch.CheckedChanged
        If ChkBoxPatch.Checked Then

        Else

        End If
    End Sub

    ''' <summary>
    ''' Hides the window and pumps pending messages, so it disappears from the screen before the
    ''' FormClosed work runs.
    ''' </summary>
    Private Sub FormBackUp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Visible = False
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Runs on every close, whether by the Esc button, after a save or after a restore: it logs the
    ''' unload and sets StrtBkUpDB.
    ''' </summary>
    Private Sub FormBackUp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If VariablesKit.LogEnabled Then
            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogSw.WriteLine(TimeString() & "  FormBackUp unLoad - Ok.")
            End Using
        End If

        VariablesKit.StrtBkUpDB = True

        ' Only after a successful restore: the form is disposed and FormGeneral's default instance
        ' is closed.
        If VariablesKit.BkUpRestart Then
            Me.Dispose()
            FormGeneral.Close()
        End If
    End Sub

    ''' <summary>
    ''' Field initializers have already run, so vDocPatch still holds the Documents backup folder
    ''' here. CreateDirectory also creates any missing parent folders.
    ''' </summary>
    Private Sub FormBackUp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not System.IO.Directory.Exists(vDocPatch) Then System.IO.Directory.CreateDirectory(vDocPatch)
        OpenFileBD.InitialDirectory = VariablesKit.FlPthBkpDB
        ' Cleared so that a flag left by an earlier instance of this form cannot close FormGeneral
        ' on a plain close.
        VariablesKit.BkUpRestart = False
    End Sub

    ''' <summary>
    ''' Logs once the form is on screen. The leading line break separates this form's entries from
    ''' earlier ones in the log.
    ''' </summary>
    Private Sub FormBackUp_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If VariablesKit.LogEnabled Then
            Using LogSw = New System.IO.StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                LogSw.WriteLine(vbCrLf & TimeString() & "  FormBackUp Load - Ok.")
            End Using
        End If


    End Sub
End Class
