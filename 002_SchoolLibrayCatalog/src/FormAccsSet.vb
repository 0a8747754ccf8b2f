' Modal PIN dialog for the library program. On load it reads the stored PIN from the first line of
' slf02.slf. On OK it compares the entered text with that PIN and uses the shared flags
' ModeReadOnlyEdit, vProgFullReset and FrmOpnAcss to pick an action: close, turn off read-only
' mode by blanking the stored PIN, schedule a program reset, or open FormPreference. Wrong entries
' raise the shared NumbersTry counter, and the third one starts FormGeneral's PIN block timer.
' Closing the form logs the event, runs the scheduled reset and re-enables FormGeneral.
Imports System.IO
Imports System.Text

Public Class FormAccsSet
    ''' <summary>
    ''' Cleared in Load and set only by a correct PIN while vProgFullReset is on, so
    ''' FormGeneral.ProcReset runs only in that case, and only once the dialog closes.
    ''' </summary>
    Dim vProgrammGlobalReset As Boolean
    Dim PinValueCompared As Boolean
    '-------- процедура в момент закрытия модального окна FormAccsSet
    Private Sub FormAccsSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If LogEnabled Then
            Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                writer.WriteLine(TimeString() + "  FormAccessSet unLoad - Ok.")
            End Using
        End If
        If vProgrammGlobalReset Then
            FormGeneral.ProcReset()
        End If
        ' Every close path runs this, including Esc, the close button and the block after three
        ' failures, so the main form is never left disabled.
        FormGeneral.Enabled = True
        Me.Dispose()
        GC.Collect() '                                     FORCE GARBAGE COLLECTION.
    End Sub

    '----------- вызов формы ---- процедура при загрузке формы FormAccsSet
    Private Sub FormAccsSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LogEnabled Then
            Using writer As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                writer.WriteLine(vbNewLine + TimeString() + "  FormAccessSet Load - Ok.")
            End Using
        End If
        '---- Получение данных ПИН-кода из файла настроек slf02.slf и проверка на наличие данных в этом файле
        Using reader As New StreamReader(SetFilePth + "slf02.slf", Encoding.UTF8)
            UserPinVal = (reader.ReadLine())
            reader.Close()
        End Using
        ' With no stored PIN the dialog closes at once, so none of the OK-button branches below
        ' are reached.
        If UserPinVal = "" Then
            MsgBox("Файл ПИН-кода пуст..." + vbNewLine + _
                   "Обратитесь к системному администратору или" + vbNewLine + _
                   "к руководству по использованию данной программы" + vbNewLine + _
                   "для решения возникшей проблемы.", _
                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
            Me.Close()
        End If
        vProgrammGlobalReset = False
    End Sub

    Private Sub BttPinEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPinEsc.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        ' Hands off to the Esc button so both buttons share one close path.
        BttPinEsc.PerformClick()
    End Sub

    Private Sub BttPinOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttPinOk.Click
        ' Plain access check: a correct PIN clears the failure counter and closes.
        If TxBoxPin.Text = UserPinVal And ModeReadOnlyEdit = False And vProgFullReset = False And FrmOpnAcss = "" Then
            NumbersTry = 0
            Me.Close()
        ElseIf TxBoxPin.Text = UserPinVal And ModeReadOnlyEdit Then '----------------------------------- Включение ON возможности выполнять все действия без ПИН-кода
            DtbEditAll = True
            PinsUseYes = False
            ProcSaveSet()
            UserPinVal = ""
            TxBoxPin.Text = ""
            ' Overwrites the file (append False), leaving only an empty line, which the next Load
            ' treats as an empty PIN.
            Using writer As New StreamWriter(SetFilePth + "slf02.slf", False, Encoding.UTF8)
                writer.WriteLine(UserPinVal)
                writer.Close()
            End Using 'writer
            MsgBox("Режим 'ТОЛЬКО ДЛЯ ЧТЕНИЯ' отключен.", _
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
            FormGeneral.mnuModeEditNoPin.Enabled = False '----------- отлючён
            FormGeneral.mnuModeAccessPas.Enabled = True '-------------  включён
            Me.Close()
        Else
            If TxBoxPin.Text = UserPinVal And vProgFullReset Then
                vProgrammGlobalReset = True
                Me.Close()
            End If
            If TxBoxPin.Text = UserPinVal And FrmOpnAcss = "FormPreference" Then
                FormPreference.Show(FormGeneral)
                FormPreference.Activate()
                Me.Close()
            ElseIf TxBoxPin.Text <> UserPinVal Then
                ' NumbersTry is shared across openings of this dialog. For example, the first
                ' wrong PIN moves it from 0 to 1 and the second from 1 to 2, and the third hits
                ' Case 2 and blocks. Case 2 does not change it, and in this form it goes back to 0
                ' only on a correct PIN in the first branch.
                Select Case NumbersTry
                    Case 0, 1
                        If TxBoxPin.Text = "" Or TxBoxPin.Text <> UserPinVal Then
                            NumbersTry += 1
                            TxBoxPin.BackColor = Color.LightCoral
                            MsgBox("1 Вы ввели ошибочный ПИН-код в текстовое поле." + vbNewLine + vbNewLine + _
                                   "ВНИМАНИЕ: После трех неудачных попыток доступ " + _
                                   "к настройкам программы будет временно заблокирован!", _
                                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
                            Me.Focus()
                            TxBoxPin.Focus()
                            ' The colour is restored after MsgBox returns, so the red background
                            ' shows only while the warning is on screen.
                            TxBoxPin.BackColor = SystemColors.Window
                        End If
                    Case 2
                        MsgBox("Вы трижды ввели ошибочный ПИН-код." + vbNewLine + vbNewLine + _
                               "Повторная попытка возможна не ранее, чем через три минуты " + _
                               "после предыдущей...", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
                        FormGeneral.TimerPinBlock.Enabled = True 'запуск таймера блокировки ПИН
                        FrmSetBlck = True
                        ' Records when the block started as a time of day taken from TimeString,
                        ' and sets it together with FrmSetBlck and the timer.
                        FrmSetBlTm = CDate(TimeString())
                        FormGeneral.Enabled = True
                        Me.Close()
                End Select
            End If
        End If
    End Sub
End Class
