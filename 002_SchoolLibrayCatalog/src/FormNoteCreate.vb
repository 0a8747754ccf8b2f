Imports System.Data.OleDb       ' для ОЛЕ-запросов и пр.
Imports System.IO               ' для работы SL с файлами

Public Class FormNoteCreate
    ''' <summary>
    ''' При закрытии формы
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormNoteCreate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled Then
            Using LogWriter As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(TimeString & "  " & "FormNoteCreate unLoad - Ok.")
            End Using
        End If
        GC.Collect()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' При загрузке формы
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormNoteCreate_Load(sender As Object, e As EventArgs) Handles Me.Load

        DTPicer.Format = DateTimePickerFormat.Custom                                        ' устан.собств.формат; след.оператор - границы
        DTPicer.CustomFormat = "dd.MMM.yyyy HH:mm:ss"
        ' MaxDate is raised before MinDate is moved, because a MinDate later than the designer's
        ' fixed MaxDate would throw.
        DTPicer.MaxDate = Now.AddYears(5)
        DTPicer.MinDate = Now.AddMinutes(15)
        ' The start value must lie between MinDate and MaxDate, or the picker throws.
        DTPicer.Value = Now.AddMinutes(30)

        If LogEnabled Then
            Using LogWriter As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogWriter.WriteLine(vbNewLine & TimeString & "  " & "FormNoteCreate Load - Ok.")
            End Using
        End If

    End Sub
    ''' <summary>
    ''' При нажатии на форму - перемещение текущего окна
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormNoteCreate_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Passes a non-client left-button-down on the caption (hit-test 2) to the window
        ' procedure, so dragging anywhere on the client area moves the borderless window.
        If e.Button <> MouseButtons.Left Then Return
        Call Me.WndProc(Message.Create(Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Capture = False
    End Sub
    ''' <summary>
    ''' Нажатие на кнопку - в виде ("Х") в верхнем правом углу
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click
        BttESC.PerformClick()
    End Sub
    ''' <summary>
    ''' Закрытие данного открытого окна формы
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' выбор - включен (нет) механизм напоминания текущего события
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ChkBoxNotes_CheckedChanged(sender As Object, e As EventArgs) Handles ChkBoxNotes.CheckedChanged
        If ChkBoxNotes.Checked = True Then
            ' Lowering the minimum to midnight lets the picker accept earlier times, so the
            ' fifteen-minute limit is enforced only when the note is saved.
            DTPicer.MinDate = Today
            DTPicer.Enabled = True
            ChkBoxNotes.ForeColor = Color.Black
        Else
            DTPicer.Enabled = False
            ChkBoxNotes.ForeColor = Color.DimGray
        End If
    End Sub
    ''' <summary>
    ''' Создание новой заметки
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BttAccept_Click(sender As Object, e As EventArgs) Handles BttAccept.Click
        If TxtBoxHeader.Text = "" Then                              ' проверк,заполнение ЗАГОЛОВКА текст.поля
            MsgBox("Не указан заголовок заметки", _
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Return
        ElseIf TxtBoxBody.Text = "" Then                            ' проверк,заполнение ТЕЛА-ТЕКСТА текст.поля
            MsgBox("Не набран основной текст заметки", _
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Return
        ElseIf TxtBoxPS.Text = "" Then                              ' проверк,заполнение ДОП-СВЕДЕНИЙ текст.поля
            TxtBoxPS.Text = " "
        End If

        ' Measured from Now at the moment of saving, because a time that was valid when the form
        ' opened can fall inside the limit while the form stays open.
        If ChkBoxNotes.Checked = True And _
           DateDiff(DateInterval.Minute, Now, DTPicer.Value) < 15 _
        Then                                                        ' проверка на предельное время от сейчас
            MsgBox("Нельзя установить напоминание ранее 15-ти минут от текущего времени." & vbNewLine & _
                   "Следует либо - выбрать другую дату, либо - отключить напоминание.", _
                   MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Return
        End If

        ' OleDb binds parameters by position, not by name, so the AddWithValue calls below must
        ' follow this column order.
        Dim CmdNewNote As OleDbCommand = New OleDbCommand("INSERT INTO [MyNotes]([datecreate],[header],[body],[ps],[notes],[datenotes]) " & _
            "VALUES (?, ?, ?, ?, ?, ?)", LclMsgStr)
        CmdNewNote.Parameters.AddWithValue("@datecreate", CStr(Today.Date))
        CmdNewNote.Parameters.AddWithValue("@header", TxtBoxHeader.Text)
        CmdNewNote.Parameters.AddWithValue("@body", TxtBoxBody.Text)
        CmdNewNote.Parameters.AddWithValue("@ps", TxtBoxPS.Text)
        ' Stores 1 when the reminder is on and 0 when it is off.
        CmdNewNote.Parameters.AddWithValue("@notes", CInt(ChkBoxNotes.CheckState))
        ' The picker's time is saved even with the reminder off, and the notes flag decides
        ' whether it is used.
        CmdNewNote.Parameters.AddWithValue("@datenotes", CStr(DTPicer.Value))
        Try
            LclMsgStr.Open()
            CmdNewNote.ExecuteNonQuery()
            LclMsgStr.Close()
            MsgBox("Новая заметка успешно сформирована.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Catch ex As Exception
            MsgBox("Не удалось создать новую заметку. Попробуйте повторить попытку.", _
                    MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using Log_Writer As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    Log_Writer.WriteLine(TimeString & "  " & "Не удалось создать новую заметку." & vbNewLine & _
                                         Strings.Left(ex.ToString, 200))
                End Using
            End If
            ' The connection must be closed here, because opening an already open connection
            ' throws on the next save.
            If LclMsgStr.State = ConnectionState.Open Then LclMsgStr.Close()
            Return
        End Try

        ' Runs only after a successful insert.
        FormGeneral.HtmlPageCreate()
        Close()

    End Sub

End Class
