' Handles the main window's menu commands for the school year, classes, books, settings and the
' network database, and also shuts the window down. Most handlers follow the same gate. When
' VariablesKit.FrmSetBlck is set, they show a lockout message. When PINs are off, they check
' prerequisites and open the target form modelessly, disabling the main window. When PINs are on,
' they store the target's name in VariablesKit.FrmOpnAcss and open an access form instead.
' ProcKlassFormat stores the school year in VariablesKit.UchGodVal, and several handlers test that
' value for the empty string.
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    '===========================================================================
    'Процедура проверяет наличие учебного года в базе данных
    '===========================================================================
    Private Sub ProcKlassFormat()
        ' Logging happens only when LogEnabled is set. Each write opens the log file in append
        ' mode as UTF-8, writes one time-stamped line, and closes the file again, so no writer
        ' stays open between calls.
        If VariablesKit.LogEnabled Then
            Using objLogWriter = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                objLogWriter.WriteLine(TimeString & "  " & "Проверяем сформированность учебного года...")
            End Using
        End If
        ' Reads the period column of every row in UchGod. Only the first column of the first row
        ' is used afterwards, so any extra rows are ignored.
        Dim zCmd As New OleDbCommand("SELECT " & "[UchGod]" & "." & "[period]" & " " & "FROM" & " " & "[UchGod]", VariablesKit.LclConStr)
        Dim Dad As OleDbDataAdapter = New OleDbDataAdapter(zCmd)
        Dim Tbl As DataTable = New DataTable
        Try
            ' If the database can't be read, the message box shows the first 150 characters of the
            ' exception text and the log gets 300. The End statement then stops the whole program
            ' at once.
            Dad.Fill(Tbl)
        Catch ex As Exception
            MsgBox("Критическая ошибка при обращении к базе данных. Запуск не возможен." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 150), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            If VariablesKit.LogEnabled Then
                Using objLogWriter = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    objLogWriter.WriteLine(TimeString & "  " & "Критическая ошибка при обращении к базе данных. Запуск не возможен." & vbNewLine & Microsoft.VisualBasic.Left(ex.ToString, 300))
                End Using
            End If
            End
        End Try
        If Tbl.Rows.Count > 0 Then
            ' The stored year is what later handlers compare against the empty string to decide
            ' whether class and book operations may proceed.
            VariablesKit.UchGodVal = Tbl.Rows(0)(0)
            If VariablesKit.LogEnabled Then
                Using objLogWriter = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    objLogWriter.WriteLine(TimeString & "  " & "Учебный год сформирован (" & VariablesKit.UchGodVal & ")...")
                End Using
            End If
        ElseIf Tbl.Rows.Count = 0 Then
            ' An empty UchGodVal is the "no school year" marker. mnuCreateClassCard,
            ' mnuOpenCardKlass and mnuGrantBook refuse to open their forms while it is empty.
            VariablesKit.UchGodVal = ""
            If VariablesKit.LogEnabled Then
                Using objLogWriter = New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                    objLogWriter.WriteLine(TimeString & "  " & "Учебный год НЕ сформирован...")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles between the remote (LAN) database and local single-user mode, or sends the request
    ''' through the PIN access form.
    ''' </summary>
    Private Sub mnuConnctLanBD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuConnctLanBD.Click
        ' FrmSetBlck is set after three wrong PINs. The message only reports FrmSetBlTm plus three
        ' minutes, so a block at 10:00 reads "10:03", and this handler does not itself check
        ' whether that time has passed.
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
               & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' When not yet on the LAN database, it opens the connection form and disables the
                ' main window, which stays disabled until something re-enables it.
                If VariablesKit.UsngLanDB = False Then
                    FormConctLanDb.Show(Me)
                    FormConctLanDb.Activate()
                    Me.Enabled = False
                Else
                    If MsgBox("Отключиться от удаленной базы данных и переключиться в однопользовательский режим?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА") = MsgBoxResult.Yes Then
                        ' The two-argument File.Copy does not overwrite, so the working copy under
                        ' the local application data folder must not already exist, or an
                        ' IOException is raised before anything else changes.
                        File.Copy(VariablesKit.FlPthRunDB, VariablesKit.vAPPLOCAL & "\SchoolLibray\Data\WrkngDB\SchLibDBWrk.sldb")
                        ' The slf34.slf settings file is deleted only if it exists. If it is
                        ' missing, the handler returns right after the copy, leaving FlPthRunDB
                        ' unchanged and the window open.
                        If File.Exists(VariablesKit.SetFilePth & "slf34.slf") = True Then
                            File.Delete(VariablesKit.SetFilePth & "slf34.slf")
                        Else
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                    ' The run path is switched to the local copy and LanDbRestrt is raised before
                    ' Close, so both are already set when FormClosing runs.
                    VariablesKit.FlPthRunDB = VariablesKit.vAPPLOCAL & "\SchoolLibray\Data\Run\SchLibDBWrk.sldb"
                    VariablesKit.LanDbRestrt = True
                    Me.Close()
                End If
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormConctLanDb"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuExitProg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExitProg.Click
        ' Forces a garbage collection before closing. Close then raises FormGeneral_FormClosing,
        ' which does the actual shutdown work.
        GC.Collect()
        Me.Close()
    End Sub
    Private Sub mnuSetEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSetEdit.Click
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
               & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' Settings use their own rule. Without PINs, FormPreference opens directly. With PINs,
            ' SetEditAll decides whether FormAccsSet is asked first (False) or skipped (True).
            If VariablesKit.PinsUseYes = False Then
                FormPreference.Show(Me)
                FormPreference.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True And VariablesKit.SetEditAll = False Then
                VariablesKit.FrmOpnAcss = "FormPreference"
                ' ShowDialog blocks, so Activate and the Enabled update run only after FormAccsSet
                ' has closed, and the main window stays disabled only if FormPreference was
                ' opened, unlike the other branches, which use Show and disable it at once.
                FormAccsSet.ShowDialog(Me)
                FormAccsSet.Activate()
                Me.Enabled = Not FormPreference.Visible
            ElseIf VariablesKit.PinsUseYes = True And VariablesKit.SetEditAll = True Then
                FormPreference.Show(Me)
                FormPreference.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuCreateClassCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCreateClassCard.Click
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
               & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' Class cards need a formed school year, which ProcKlassFormat reports through an
                ' empty or non-empty UchGodVal.
                If VariablesKit.UchGodVal = "" Then
                    MsgBox("Таблица с данными о сформированных классах пуста." & vbNewLine _
                       & "Воспользуйтесь:" & vbNewLine _
                       & "Меню ФАЙЛ >> СФОРМИРОВАТЬ УЧЕБНЫЙ ГОД" & vbNewLine _
                       & "и введите данные о классах и классных руководителях.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                Else
                    FormKlassCardEdit.Show(Me)
                    FormKlassCardEdit.Activate()
                    Me.Enabled = False
                End If
            Else
                If VariablesKit.PinsUseYes = True Then
                    VariablesKit.FrmOpnAcss = "FormKlassCardEdit"
                    FormAccsSyst.Show(Me)
                    FormAccsSyst.Activate()
                    Me.Enabled = False
                End If
            End If
        End If
    End Sub
    Private Sub mnuCreateNewYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCreateNewYear.Click
        ' Both this handler and mnuDelAllKlass open FormNewYear. CrtUchGod is the only value they
        ' set differently: False here for creating a year, True there for deleting all classes.
        VariablesKit.CrtUchGod = False
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
               & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' A school year can only be formed once the teachers table has at least one row,
                ' so the handler counts the rows returned for the fio column.
                Dim zCmd As New OleDbCommand("SELECT " & "[fio]" & " " & "FROM" & " " & "[Prepody]", VariablesKit.LclConStr)
                Dim Tbl As DataTable = New DataTable
                Dim Dad As OleDbDataAdapter = New OleDbDataAdapter(zCmd)
                Dad.Fill(Tbl)
                If Tbl.Rows.Count = 0 Then
                    MsgBox("Таблица с данными о преподавателях пуста" & vbNewLine _
                          & "Воспользуйтесь:" & vbNewLine _
                          & "Меню '" & "УЧИТЕЛЯ'" & " >> '" & "РЕДАКТИРОВАТЬ СПИСОК УЧИТЕЛЕЙ" & "' или '" & "ДОБАВИТЬ ОДНОГО УЧИТЕЛЯ" & "'" & vbNewLine _
                          & "и введите данные о преподавателях.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' The window stays enabled on this refusal path because no child form was
                    ' opened.
                    Me.Enabled = True
                    Exit Sub
                End If
                FormNewYear.Show(Me)
                FormNewYear.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormUchGodCreate"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
            End If
        End If
    End Sub
    Private Sub mnuDelAllKlass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelAllKlass.Click
        ' Marks the delete-all-classes path before FormNewYear is opened.
        VariablesKit.CrtUchGod = True
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' Here the check queries the UchGod table directly rather than relying on
                ' UchGodVal. It proceeds only if at least one school-year row exists.
                Dim zCmd As New OleDbCommand("SELECT " & "[id]" & " " & "FROM" & " " & "[UchGod]", VariablesKit.LclConStr)
                Dim Dad As OleDbDataAdapter = New OleDbDataAdapter(zCmd)
                Dim Tbl As DataTable = New DataTable
                Dad.Fill(Tbl)
                If Tbl.Rows.Count > 0 Then
                    FormNewYear.Show(Me)
                    FormNewYear.Activate()
                    Me.Enabled = False
                ElseIf Tbl.Rows.Count = 0 Then
                    MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" & vbNewLine _
                           & "Воспользуйтесь:" & vbNewLine _
                           & "Меню '" & "КЛАССЫ" & "'" & " >> " & "Сформировать классы на год" & vbNewLine _
                           & "и сформируйте классы на учебный год.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    ' The window stays enabled because no child form was opened on this path.
                    Me.Enabled = True
                End If
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormUchGodDestroy"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
            End If
        End If
    End Sub
    Private Sub mnuOpenCardKlass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenCardKlass.Click
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' Opening a class card requires a formed school year, tested through UchGodVal as
                ' in mnuCreateClassCard.
                If VariablesKit.UchGodVal = "" Then
                    MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" & vbNewLine _
                           & "Воспользуйтесь:" & vbNewLine _
                           & "Меню '" & "КЛАССЫ" & "'" & " >> " & "Сформировать классы на год" & vbNewLine _
                           & "и сформируйте классы на учебный год.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                Else
                    FormKlassCard.Show(Me)
                    FormKlassCard.Activate()
                    Me.Enabled = False
                End If
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormKlassCard"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuReturnBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReturnBook.Click
        ' Returning a book goes through the class card, so this reuses mnuOpenCardKlass with all
        ' of its lockout, PIN and school-year checks.
        mnuOpenCardKlass.PerformClick()
    End Sub
    Private Sub mnuGrantBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuGrantBook.Click
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                ' Issuing books needs two things in order: a formed school year first, then at
                ' least one row in the SchoolBook table.
                If VariablesKit.UchGodVal = "" Then
                    MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" & vbNewLine _
                           & "Воспользуйтесь:" & vbNewLine _
                           & "Меню '" & "КЛАССЫ" & "'" & " >> " & "Сформировать классы на год" & vbNewLine _
                           & "и сформируйте классы на учебный год.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
                ' Only the row count matters here. Zero books shows the instruction message and
                ' returns without disabling the window.
                Dim zCmd As New OleDbCommand("SELECT " & "[id]" & " " & "FROM" & " " & "[SchoolBook]", VariablesKit.LclConStr)
                Dim Dad As OleDbDataAdapter = New OleDbDataAdapter(zCmd)
                Dim Tbl As DataTable = New DataTable
                Dad.Fill(Tbl)
                If Tbl.Rows.Count = 0 Then
                    MsgBox("Таблица с данными об учебниках пуста." & vbNewLine _
                           & "Воспользуйтесь:" & vbNewLine _
                           & "Меню УЧЕБНИКИ >> СОЗДАТЬ КАРТОЧКУ УЧЕБНИКА" & vbNewLine _
                           & "и введите данные об имеющихся в библиотеке учебниках.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Exit Sub
                End If
                FormBooksGranted.Show(Me)
                FormBooksGranted.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormBooksGrant"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuCreateCardBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCreateCardBook.Click
        ' Creating a book card runs whatever the mnuRealTimeFPU menu item does, by raising its
        ' click.
        mnuRealTimeFPU.PerformClick()
    End Sub
    Private Sub mnuHandsCreateCardBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHandsCreateCardBook.Click
        ' Manual book entry uses the same lockout and PIN gate as the other handlers, and opens
        ' FormBooksAddHand when PINs are off.
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                FormBooksAddHand.Show(Me)
                FormBooksAddHand.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormHandBookAdd"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuOpenCardBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenCardBook.Click
        ' Opening a book card is left entirely to ProcOpenFormUchCard, with no checks in this
        ' handler.
        ProcOpenFormUchCard()
    End Sub
    Private Sub mnuBooksEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBooksEdit.Click
        ' Editing books has no prerequisite check: with PINs off, FormBooksEdit opens straight
        ' away.
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                FormBooksEdit.Show(Me)
                FormBooksEdit.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormBooksEdit"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    Private Sub mnuBooksDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBooksDel.Click
        ' Deleting books is gated the same way as editing and passes "FormBooksDel" as the target
        ' name when PINs are on.
        If VariablesKit.FrmSetBlck Then
            MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbNewLine _
                   & "Повторная попытка возможна не ранее, чем в " & VariablesKit.FrmSetBlTm.AddMinutes(3), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            If VariablesKit.PinsUseYes = False Then
                FormBooksDel.Show(Me)
                FormBooksDel.Activate()
                Me.Enabled = False
            ElseIf VariablesKit.PinsUseYes = True Then
                VariablesKit.FrmOpnAcss = "FormBooksDel"
                FormAccsSyst.Show(Me)
                FormAccsSyst.Activate()
                Me.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every change of Enabled raises this handler, whether a child form disables or re-enables the
    ''' main window. When SetPrgRebt has been set, the next such change closes the window, and
    ''' DoEvents first lets pending messages run.
    ''' </summary>
    Private Sub FormGeneral_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If VariablesKit.SetPrgRebt = True Then
            Application.DoEvents()
            Me.Close()
        End If
    End Sub
    Private Sub FormGeneral_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Shutdown order: stop TimerTestInet, hide the window, disable TimerNotes, then three 300
        ' ms sleeps interleaved with DoEvents. That is about 900 ms in which queued messages and
        ' timer ticks are processed before the background threads are aborted.
        TimerTestInet.Stop()
        Me.Visible = False
        Application.DoEvents()
        TimerNotes.Enabled = False
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        Application.DoEvents()
        Threading.Thread.Sleep(300)
        ' Each message thread is aborted only if it was created. A thread that was never started
        ' leaves its field Nothing and is skipped.
        If th_MsgProg IsNot Nothing Then
            th_MsgProg.Abort()
        End If
        If th_MsgCity IsNot Nothing Then
            th_MsgCity.Abort()
        End If
        ' The chat routines run last, after the timers and threads have been stopped:
        ' ProcSearchChat first, then ProcChatKill.
        ProcSearchChat()
        ProcChatKill()
    End Sub
End Class
