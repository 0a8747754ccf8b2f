Imports System.Text
Imports System.IO
Public Class FormAccsSyst
    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' The wParam value 2 is the Win32 HTCAPTION hit-test code, so the message below reports a
        ' click on the title bar.
        Dim vWParam = New IntPtr(&H2)
        Dim vLParam = New IntPtr(0)
        Const vWMNCLButtonDown As Integer = &HA1
        If e.Button = MouseButtons.Left Then
            ' Passing WM_NCLBUTTONDOWN (&HA1) with HTCAPTION to the form's own WndProc makes
            ' Windows treat a left-button drag anywhere on the form as a drag of its caption, so
            ' the window moves with the mouse.
            Me.WndProc(Message.Create(Me.Handle, vWMNCLButtonDown, vWParam, vLParam))
            ' Releasing the mouse capture hands the drag to the window manager's move loop instead
            ' of leaving further mouse messages with this form.
            Me.Capture = False
        End If
    End Sub

    ''' <summary>
    ''' When logging is on, appends an unload line to the log, then disposes the form and forces a
    ''' garbage collection.
    ''' </summary>
    Private Sub FormAccsSyst_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If LogEnabled = True Then
            ' The True argument opens the log in append mode, so earlier entries are kept;
            ' TimeString supplies the current time as text.
            Using objWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                objWriter.WriteLine(TimeString & "  FormAccessSystem unLoad - Ok.")
            End Using
        End If
        Dispose()
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Reads the first line of slf02.slf from the settings folder into the shared UserPinVal, which
    ''' BttOk_Click later compares against the typed PIN.
    ''' </summary>
    Private Sub FormAccsSyst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using FrdSetFl As New System.IO.StreamReader(SetFilePth & "slf02.slf", System.Text.Encoding.UTF8)
            ' ReadLine returns Nothing on an empty file, and VB's string "=" treats Nothing as
            ' equal to "", so both an empty file and an empty first line take the error branch
            ' below.
            UserPinVal = FrdSetFl.ReadLine()
            FrdSetFl.Close()
        End Using
        If UserPinVal = "" Then
            MsgBox("Файл ПИН-кода пуст..." & vbCrLf & "Обратитесь к системному администратору или" & vbCrLf & "к руководству по использованию данной программы" & vbCrLf & "для решения возникшей проблемы.", MsgBoxStyle.Critical, "ОБНАРУЖЕНА ОШИБКА!")
            If LogEnabled = True Then
                Using objWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    objWriter.WriteLine(TimeString & "  Error! Файл ПИН-кода пуст.")
                End Using
            End If
            ' Gives control back to the main form before this dialog closes.
            FormGeneral.Enabled = True
            FormGeneral.Activate()
            Me.Close()
        End If

        ' The leading vbCrLf writes a blank line before the entry.
        If LogEnabled = True Then
            Using objWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                objWriter.WriteLine(vbCrLf & TimeString & "  AccessSystem Load - Ok.")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Cancels the PIN prompt: re-enables and activates the main form, then closes this dialog
    ''' without running any action.
    ''' </summary>
    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does the same as BttClose_Click, so both buttons dismiss the prompt identically.
    ''' </summary>
    Private Sub BttEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ВttEsc.Click
        FormGeneral.Enabled = True
        FormGeneral.Activate()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the typed PIN. On a match it runs the action named by the shared FrmOpnAcss string,
    ''' which the caller sets before opening this dialog; on a mismatch it counts the failed
    ''' attempt.
    ''' </summary>
    Private Sub BttOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttOk.Click
        ' Disabling the button blocks repeated clicks while an action or message box is running;
        ' each path that leaves the dialog open turns it back on.
        BttOk.Enabled = False
        Dim dt As DataTable, prpDataAdapt As OleDb.OleDbDataAdapter, prpod As OleDb.OleDbCommand
        Dim dtOtch As DataTable, PrepoDataAdapt As OleDb.OleDbDataAdapter, sqlOtch As OleDb.OleDbCommand
        If TxBoxPIN.Text = UserPinVal Then
            ' Most cases show the named form with FormGeneral as its owner. Each case that does
            ' not exit early falls through to the counter reset and Me.Close after End Select.
            Select Case FrmOpnAcss
                Case "SrvrConnect"
                    ProcSrvDBCnct()
                    ' ProcSrvDBCnct reports its result through InfoOu. When InfoOu is False, the
                    ' button is re-enabled and the dialog stays open so the user can retry.
                    If InfoOu = False Then BttOk.Enabled = True : Exit Sub
                    ' Swaps the connect and disconnect menu items and the on/off indicator images
                    ' so they show the new connected state.
                    FormGeneral.mnuSrvConct.Enabled = False
                    FormGeneral.mnuSrvDisConct.Enabled = True
                    FormGeneral.PicBoxSrvCnctOff.Visible = False
                    FormGeneral.PicBoxSrvCnctOn.Visible = True
                    ' The exchange-report form's connection indicators are updated only when its
                    ' open flag is set.
                    If FormOtchtObmenOpen = True Then
                        FormOtchtObmen.PicBoxServerConnect1.BackColor = Color.Green
                        FormOtchtObmen.PicBoxServerConnect2.BackColor = Color.Green
                        FormOtchtObmen.PicBoxServerConnect3.BackColor = Color.Green
                        FormOtchtObmen.LblSrvNoConnect1.Visible = False
                        FormOtchtObmen.LblSrvNoConnect2.Visible = False
                        FormOtchtObmen.LblSrvYesConnect1.Visible = True
                        FormOtchtObmen.LblSrvYesConnect2.Visible = True
                    End If
                    SrvConnect = True
                    ' SetDfltVal is incremented before ProcSaveSet writes the settings, so the
                    ' saved state includes the new connection.
                    SetDfltVal += 1
                    ProcSaveSet()
                    MsgBox("Соединение с коллективным сервером установлено", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    Me.Close()
                    FormGeneral.Focus()
                Case "DelDB"
                    ' Deletes the working and running database files in that order, pumping window
                    ' messages between steps, then calls NoDBFileExist on the main form and copies
                    ' the working file over the running one.
                    If File.Exists(FlPthWrkDB) = True Then File.Delete(FlPthWrkDB)
                    Application.DoEvents()
                    Application.DoEvents()
                    Application.DoEvents()
                    If File.Exists(FlPthRunDB) = True Then File.Delete(FlPthRunDB)
                    Application.DoEvents()
                    Application.DoEvents()
                    Application.DoEvents()
                    FormGeneral.NoDBFileExist()
                    Application.DoEvents()
                    Application.DoEvents()
                    ' The True argument lets the copy overwrite an existing file at FlPthRunDB.
                    File.Copy(FlPthWrkDB, FlPthRunDB, True)
                Case "FormUserFPU"
                    ' Passing FormGeneral to Show makes it the owner, so the child stays above the
                    ' main form and minimises with it.
                    FormBooksAddHand.Show(FormGeneral)
                    FormBooksAddHand.Activate()
                ' Both menu keys open the same exchange-report form.
                Case "FormOtchtObmen01", "FormOtchtObmen02"
                    FormOtchtObmen.Show(FormGeneral)
                    FormOtchtObmen.Activate()
                Case "FormBooksObmen01", "FormBooksObmen02"
                    ' The mode flag is set before Show so that it is already in place when the
                    ' form loads.
                    vModeFormBooksObmen = True
                    FormBooksObmen.Show(FormGeneral)
                    FormBooksObmen.Activate()
                Case "FormAbonementPrepod"
                    FormAbnmntPrep.Show(FormGeneral)
                    FormAbnmntPrep.Activate()
                Case "FormAbonementUchenik"
                    FormAbnmntUchn.Show(FormGeneral)
                    FormAbnmntUchn.Activate()
                Case "FormBooksGrant"
                    FormBooksGranted.Show(FormGeneral)
                    FormBooksGranted.Activate()
                Case "FormBooksDel"
                    FormBooksDel.Show(FormGeneral)
                    FormBooksDel.Activate()
                Case "FormSpisanie"
                    FormBooksSpisanie.Show(FormGeneral)
                    FormBooksSpisanie.Activate()
                Case "FormBooksEdit"
                    FormBooksEdit.Show(FormGeneral)
                    FormBooksEdit.Activate()
                Case "FormFPU"
                    FormFPU.Show(FormGeneral)
                    FormFPU.Activate()
                Case "FormHandBookAdd"
                    FormBooksAddHand.Show(FormGeneral)
                    FormBooksAddHand.Activate()

                Case "FormKlassCardEdit"
                    ' An empty UchGodVal means no school year has been formed. The user is told so
                    ' and the dialog closes; Exit Sub skips the NumbersTry reset at the end.
                    If UchGodVal = "" Then
                        MsgBox("Таблица с данными о сформированных классах пуста." & vbCrLf & "Воспользуйтесь:" & vbCrLf & "Меню ФАЙЛ >> СФОРМИРОВАТЬ УЧЕБНЫЙ ГОД" & vbCrLf & "и введите данные о классах и классных руководителях.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Me.Close()
                        Exit Sub
                    End If
                    FormKlassCardEdit.Show(FormGeneral)
                    FormKlassCardEdit.Activate()
                Case "FormKlassCard"
                    If UchGodVal = "" Then
                        MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" & vbCrLf & "Воспользуйтесь:" & vbCrLf & "Меню 'КЛАССЫ' >> Сформировать классы на год" & vbCrLf & "и сформируйте классы на учебный год.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Me.Close()
                        Exit Sub
                    End If
                    FormKlassCard.Show(FormGeneral)
                    FormKlassCard.Activate()
                Case "FormUchGodCreate"
                    ' Loads every teacher name from the Prepody table through LclConStr; only the
                    ' row count is used to decide whether a school year can be created.
                    prpod = New OleDb.OleDbCommand("SELECT [fio] FROM [Prepody]", LclConStr)
                    dt = New DataTable
                    prpDataAdapt = New OleDb.OleDbDataAdapter(prpod)
                    prpDataAdapt.Fill(dt)
                    If dt.Rows.Count = 0 Then
                        MsgBox("Таблица с данными о преподавателях пуста" & vbCrLf & "Воспользуйтесь:" & vbCrLf & "Меню ПРАВКА >> УСТАНОВКИ >> закладка - ПРЕПОДАВАТЕЛИ" & vbCrLf & "и введите данные о преподавателях.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        FormGeneral.Enabled = True
                        Me.Close()
                        Exit Sub
                    End If
                    FormNewYear.Show(FormGeneral)
                    FormNewYear.Activate()
                Case "FormUchGodDestroy"
                    ' Reads the UchGod table ids; zero rows means there is no school year to
                    ' remove.
                    sqlOtch = New OleDb.OleDbCommand("SELECT [id] FROM [UchGod]", LclConStr)
                    dtOtch = New DataTable
                    PrepoDataAdapt = New OleDb.OleDbDataAdapter(sqlOtch)
                    PrepoDataAdapt.Fill(dtOtch)
                    If dtOtch.Rows.Count = 0 Then
                        MsgBox("УЧЕБНЫЙ ГОД НЕ СФОРМИРОВАН!" & vbCrLf & "Воспользуйтесь:" & vbCrLf & "Меню 'КЛАССЫ' >> Сформировать классы на год" & vbCrLf & "и сформируйте классы на учебный год.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        FormGeneral.Enabled = True
                        Me.Close()
                        Exit Sub
                    End If
                    ' The same FormNewYear form serves both the create and the destroy keys.
                    FormNewYear.Show(FormGeneral)
                    FormNewYear.Activate()
                Case "FormPrepody"
                    FormPrepody.Show(FormGeneral)
                    FormPrepody.Activate()
                Case "FormPrepodAdd"
                    FormPrepodAdd.Show(FormGeneral)
                    FormPrepodAdd.Activate()
                Case "FormPrepodDel"
                    FormPrepodDel.Show(FormGeneral)
                    FormPrepodDel.Activate()
                Case "FormPrepodPhoto"
                    FormPrepody.Show(FormGeneral)
                    FormPrepody.Activate()
                Case "FormDolghniki"
                    FormDolghniki.Show(FormGeneral)
                    FormDolghniki.Activate()
                Case "OrderClose"
                    FormBooksObmenOrderClose.Show(FormGeneral)
                    FormBooksObmenOrderClose.Activate()
                Case "ObmenPublicClose"
                    FormBooksObmenPublicClose.Show(FormGeneral)
                    FormBooksObmenPublicClose.Activate()
                Case "FormConctLanDb"
                    ' When the shared database is not in use, the connection form opens. Otherwise
                    ' the user is asked to go back to single-user mode: Yes deletes slf34.slf,
                    ' sets LanDbRestrt and closes the main form; No just re-enables it.
                    If UsngLanDB = False Then
                        FormConctLanDb.Show(FormGeneral)
                        FormConctLanDb.Activate()
                        Me.Enabled = False
                    Else
                        Dim unConnect As Microsoft.VisualBasic.MsgBoxResult = MsgBox("Отключиться от удаленной базы данных и переключиться в однопользовательский режим?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                        If unConnect = MsgBoxResult.Yes Then
                            If File.Exists(SetFilePth & "slf34.slf") = True Then File.Delete(SetFilePth & "slf34.slf")
                            LanDbRestrt = True
                            FormGeneral.Close()
                        Else
                            FormGeneral.Enabled = True
                        End If
                    End If
            End Select
            ' A successful PIN clears the failure count, so later prompts start again from zero.
            NumbersTry = 0
            Me.Close()
        Else
            ' NumbersTry counts earlier failures. For example, the first wrong PIN moves it from 0
            ' to 1 and the second from 1 to 2; the third wrong entry then reaches Case 2 and
            ' triggers the block.
            Select Case NumbersTry
                Case 0, 1
                    If TxBoxPIN.Text <> UserPinVal Then
                        NumbersTry += 1
                        ' The field stays red while the modal warning is shown and returns to the
                        ' normal window colour once the user dismisses it.
                        TxBoxPIN.BackColor = Color.LightCoral
                        MsgBox("Вы ввели ошибочный ПИН-код в текстовое поле." & vbCrLf & "ВНИМАНИЕ: После трех неудачных попыток доступ к базе данных будет временно заблокирован!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                        Me.Focus()
                        BttOk.Enabled = True
                        TxBoxPIN.Focus()
                        TxBoxPIN.BackColor = SystemColors.Window
                    End If
                Case 2
                    MsgBox("Вы трижды ввели ошибочный ПИН-код." & vbCrLf & "Повторная попытка возможна не ранее, чем через три минуты после предыдущей...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled = True Then
                        Using objWriter As New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            objWriter.WriteLine(TimeString & "  Трижды введен ошибочный ПИН-код. Повторная попытка возможна не ранее, чем через три минуты после предыдущей...")
                        End Using
                    End If
                    ' Re-enables the main form, starts its TimerPinBlock and records the block
                    ' flag and its start time in FrmSetBlck and FrmSetBlTm before closing.
                    ' NumbersTry is left unchanged on this path.
                    FormGeneral.Enabled = True
                    FormGeneral.Activate()
                    FormGeneral.TimerPinBlock.Enabled = True
                    FrmSetBlck = True
                    FrmSetBlTm = TimeString
                    Me.Close()
            End Select
        End If
    End Sub
End Class
