#Region "ИМПОРТ ПРОСТРАНСТВ ИМЕН"
Imports System.IO                              ' Пространство имен System.IO для работы с файлами и потоками
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Runtime.InteropServices           ' Пространство имен System.Runtime.InteropServices для работы с COM-объектами
Imports System.Globalization                   ' Пространство имен System.Globalization необходимое для работы с потоком и региональными установками
Imports unvell.ReoGrid
Imports unvell.ReoGrid.DataFormat                  'Пространство имен содержашее инструмены для форматирования данных в ячейках
Imports unvell.ReoGrid.CellTypes                   'Пространство имен для работы с типами ячеек (выпадающие списки, чекбоксы и т.д.)
Imports System.Text
Imports System.Text.RegularExpressions        ' Пространство имен для работы с регулярными выражениями
Imports System.Security.Cryptography
#End Region
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

#Region "ПЕРЕМЕННЫЕ"

    Private WithEvents elmHTML As System.Windows.Forms.HtmlElement ' Объьявляем переменную типа элемента обозревателя

#End Region

#Region "ПРОЦЕДУРЫ"

    ' Подпрограмма копирует резервную копию базы данных
    Private Sub ResCopyDB()

        If LogEnabled = True Then
            ' Each log entry opens the file in append mode and closes it at once, so earlier lines
            ' are kept and each line is written before the next step.
            Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogSlcprg.WriteLine(TimeString & "  Сохраняем резервную копию локальной базы данных...")
            End Using
        End If

        Dim BackPthDB As String                    ' Переменная для хранения пути к файлу резервной копии базы данных
        Dim DtBkpDB As String = DateString         ' Определяем в переменную строковое значение текущей даты
        ' Colons are not allowed in Windows file names, so 14:05:09 becomes 14-05-09.
        Dim TimBkpDB As String = Replace(TimeString, ":", "-")    ' Определяем в переменную строковое значение текущего времени

        ' The date and the dashed time make each backup name unique to the second, with the .slfr
        ' extension.
        BackPthDB = FlPthBkpDB & "DeleteDB-" & DtBkpDB & "-" & TimBkpDB & ".slfr"      ' Формируем полное имя файла для копируемой базы

        Try
            ' File.Copy without overwrite fails if a file with this name already exists, e.g. two
            ' resets within the same second. That failure goes to the prompt like any other error.
            File.Copy(FlPthWrkDB, BackPthDB)            ' Делаем резервную копию базы 
            ' DeleteDB carries the outcome. It is True after a successful copy or after the user
            ' answers Yes, and False only when the user declines.
            DeleteDB = True

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Резервная копия локальной базы данных сохранена.")
                End Using
            End If

        Catch ex As Exception
            Dim result1 As MsgBoxResult
            result1 = MsgBox("ВНИМАНИЕ!" + vbNewLine + vbNewLine + "Не удалось создать резервную копию базы данных!" +
                         vbNewLine + vbNewLine + "Продолжить сброс данных?",
                         MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    ' Only the first 250 characters of the exception text are logged.
                    LogSlcprg.WriteLine(TimeString & "  Не удалось создать резервную копию базы данных. Запрос действий..." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If

            If result1 = MsgBoxResult.Yes Then
                DeleteDB = True

                If LogEnabled = True Then
                    Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSlcprg.WriteLine(TimeString & "  Получено подтверждение. Продолжаем очистку базы...")
                    End Using
                End If

            Else
                DeleteDB = False

                If LogEnabled = True Then
                    Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        LogSlcprg.WriteLine(TimeString & "  Получен отказ. Оистка базы данных отменена...")
                    End Using
                End If

            End If
        End Try

    End Sub

    ' Подпрограмма показывает информационную панель
    Private Sub InfoPanSeeOn()
        ' Each support file is written only when missing, so an existing one is never replaced.
        ' Deleting one restores the bundled resource the next time the panel opens.
        If File.Exists(SetFilePth & "slf27.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf27.slf", My.Resources.Resource1.TMPLMESG, False)
        End If

        If File.Exists(SetFilePth & "slf28.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf28.slf", My.Resources.Resource1.htmlinfo, False)
        End If

        If File.Exists(SetFilePth & "slf29.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf29.slf", My.Resources.Resource1.htmlnotes, False)
        End If

        If File.Exists(SetFilePth & "slf30.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf30.slf", My.Resources.Resource1.htmlcity, False)
        End If

        If File.Exists(SetFilePth & "slf31.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf31.slf", My.Resources.Resource1.alarm24, False)
        End If

        If File.Exists(SetFilePth & "slf32.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf32.slf", My.Resources.Resource1.check24, False)
        End If

        If File.Exists(SetFilePth & "slf33.slf") = False Then
            My.Computer.FileSystem.WriteAllBytes(SetFilePth & "slf33.slf", My.Resources.Resource1.alarm24chb, False)
        End If

        ' Position and height are set before the panel becomes visible, and DoEvents lets the
        ' layout settle first.
        PanInfoLocation()
        Application.DoEvents()

        PanInfoBackGrnd.Visible = True

        PanInfoBackGrnd.Enabled = True

        ' If several ...Open flags are True, each later block brings its own panel forward and
        ' resets the checks, so the last one (HelperOpen) wins.
        If MessageOpen = True Then
            PanMessage.BringToFront()
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            mnuPageInform.Checked = True
        End If

        If MyNotesOpen = True Then
            PanMyNotes.BringToFront()
            mnuPageInform.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            mnuMyNotes.Checked = True
        End If

        If DolgiOpen = True Then
            PanDolgi.BringToFront()
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = False
            mnuDolgReminder.Checked = True
        End If

        If VersionInfoOpen = True Then
            PanVersionInfo.BringToFront()
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuHotHelp.Checked = False
            mnuVersionInfo.Checked = True
        End If

        If HelperOpen = True Then
            PanHelper.BringToFront()
            mnuPageInform.Checked = False
            mnuMyNotes.Checked = False
            mnuDolgReminder.Checked = False
            mnuVersionInfo.Checked = False
            mnuHotHelp.Checked = True
        End If

        ' This is set before PageInformSaveSet runs, so the new state is current when that call is
        ' made.
        SeePageInform = True

        PageInformSaveSet()
        Application.DoEvents()

        ' All start times are reset to Now, so timer intervals count from this opening.
        TimrMsgProgStrt = Now
        TimrMsgCityStrt = Now
        TimrMyNotesStrt = Now
        TimerNotes.Enabled = True

        If LogEnabled = True Then
            Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogSlcprg.WriteLine(TimeString & "  Таймер инфопанели запущен. Время запуска: " & Now.ToString)
            End Using
        End If

    End Sub

    ' Подпрограмма скрывает информационную панель
    Private Sub InfoPanSeeOff()

        PanInfoBackGrnd.Visible = False

        PanInfoBackGrnd.Enabled = False

        SeePageInform = False

        ' The timer is stopped together with hiding the panel, so no timed updates run while it is
        ' closed.
        TimerNotes.Enabled = False

        mnuPageInform.Checked = False
        mnuMyNotes.Checked = False
        mnuDolgReminder.Checked = False
        mnuVersionInfo.Checked = False
        mnuHotHelp.Checked = False

        ListReminderOpen = False

        PageInformSaveSet()

    End Sub

    ' Процедура задает расположение информационной панели
    Private Sub PanInfoLocation()

        ' The panel's left edge sits 452 px left of the form's right edge.
        InfoPanLocateX = Me.Width - 452

        If ToolPanVis = True Then

            ' If ToolPanSiz is neither "small" nor "large", InfoPanLocateY keeps its previous
            ' value.
            If ToolPanSiz = "small" Then
                InfoPanLocateY = 66

            ElseIf ToolPanSiz = "large" Then
                InfoPanLocateY = 86
            End If

        Else
            InfoPanLocateY = 26
        End If

        ' 74 px are kept below the panel. For example, an 800 px form with the large toolbar gives
        ' 800 - 74 - 86 = 640.
        PanInfoBackGrnd.Height = Me.Height - 74 - InfoPanLocateY
        PanInfoBackGrnd.Location = New Point(InfoPanLocateX, InfoPanLocateY)
        Application.DoEvents()

        ' The barcode panel gets the same top and height, placed at the form's left edge.
        PanBarCode.Height = Me.Height - 74 - InfoPanLocateY
        PanBarCode.Location = New Point(0, InfoPanLocateY)

    End Sub

    ' Процедура создания iekey (key для реестра Windows необходимого для использования нового встроенного InternetExplorer)
    Friend Sub ProcNewWebBrowserReg()

        Try
            ' FEATURE_BROWSER_EMULATION entries are keyed by the executable's file name without a
            ' path, so process "SLC" gives "SLC.exe".
            MySlcAappName = System.Diagnostics.Process.GetCurrentProcess.ProcessName & ".exe"
        Catch

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Программе не удалось выяснить собственное название...")
                End Using
            End If

            Exit Sub
        End Try

        Try
            ' Multiplying by 1000 turns the version into the registry mode number, e.g. 11 becomes
            ' 11000. If this step fails, the registry is left untouched.
            LvLWbBrwsr = 1000 * GetBrowserVersion()
        Catch ex As Exception

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Не удалось выяснить версию InternetExplorer, встроенного в систему..." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If

            Exit Sub
        End Try

        ' Below version 10 the update form is shown, and this method waits in a DoEvents loop
        ' until FrmIeUpWait is set True elsewhere. The UI stays responsive, but the registry step
        ' does not run until then.
        If LvLWbBrwsr < 10000 Then
            FormUpdateIE.Show()
            FrmIeUpWait = False
            While FrmIeUpWait = False
                Application.DoEvents()
            End While
        End If

        ' Whole version numbers are moved to the mode that also overrides a page's X-UA-Compatible
        ' setting: 11000→11001, 10000→10001, 9000→9999, 8000→8888. Any other value is written as
        ' it stands.
        If LvLWbBrwsr = 11000 Then LvLWbBrwsr = 11001
        If LvLWbBrwsr = 10000 Then LvLWbBrwsr = 10001
        If LvLWbBrwsr = 9000 Then LvLWbBrwsr = 9999
        If LvLWbBrwsr = 8000 Then LvLWbBrwsr = 8888

        ' В этом разделе в реестре сохраняются настройки для приложений
        ' ∙ FEATURE_BROWSER_EMULATION — настройки «Управление функциями» конкретного приложения
        ' ∙ FEATURE_… — другие настройки всех приложений

        ' В разделе FEATURE_BROWSER_EMULATION мы смотрим нужную нам программу (если ее вдруг нет — добавляем). Cюда записываем имя файла без пути: например Firefox.exe:

        Try
            ' The key is opened for writing, and created first if it does not exist yet.
            Regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey _
                       ("SOFTWARE\\Microsoft\\Internet Explorer\\Main\\FeatureControl\\FEATURE_BROWSER_EMULATION")
        Catch ex As Exception

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Не удалось подготовить ключ реестра для записи..." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If

            Exit Sub
        End Try

        Try
            FindAppkey = Convert.ToString(Regkey.GetValue(MySlcAappName))
        Catch ex As Exception

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Ошибка формирования строки доступа к реестру..." + vbNewLine + Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If

            Exit Sub

        End Try

        ' А в параметре вводим номер версии и режим (по умолчанию 7000):
        ' Номер (режим) Параметр реестра Поведение Internet Explorer
        ' 11001          dword:00002af9     Internet Explorer 11, Страниацы в стандартном режиме IE11 для соответсвующей настройки <meta http-equiv="X-UA-Compatible" content="IE=edge">,
        '                                                  перекрывает это указание для приведенных порграммыы
        ' 11000          dword:00002af8    Internet Explorer 11, Страниацы в стандартном режиме IE11
        ' 10001          dword:000027d1    Internet Explorer 10 и выше, Страниацы в стандартном режиме IE10 для соответсвующей настройки <meta http-equiv="X-UA-Compatible" content="IE=9">,
        '                                                  перекрывает это указание для приведенных порграммыы
        ' 10000          dword:00002710    Internet Explorer 10, Страниацы в стандартном режиме IE10
        ' 9999           dword:000270f     Страниацы в стандартном режиме IE9 для соответсвующей настройки <meta http-equiv="X-UA-Compatible" content="IE=8">,
        '                                                  перекрывает это указание для приведенных программы
        ' 9000           dword:00002328     Страницы в стандартном режиме IE9
        '               dword:0000232a    ИЕ9 и запрещает показ сообщения об ошибках JavaScript
        ' 8888            dword:000022b8     Страниацы в стандартном режиме IE8 для соответсвующей настройки <meta http-equiv="X-UA-Compatible" content="IE=7">,
        '                                                    перекрывает это указание для приведенных порграммы
        ' 8000            dword:00001f40     Страницы в стандартом режиме IE8
        '               dword:00001f42   ИЕ8 и запрещает показ сообщения об ошибках JavaScript
        ' 7999            dword:00001f3f    Страниацы в стандартном режиме IE7 для соответсвующей настройки, перекрывает это указание для
        '                                                   приведенных порграммы
        ' 7000            dword:00001b58     Страницы в стандартом режиме IE7

        Try
            ' Convert.ToString turns a missing value (Nothing) into an empty string, so empty here
            ' means the program has no entry yet.
            If String.IsNullOrEmpty(FindAppkey) Then
                Regkey.SetValue(MySlcAappName, LvLWbBrwsr, Microsoft.Win32.RegistryValueKind.DWord)
                WbBrRestrt = True
            Else
                ' An existing value is only ever raised. If it is equal or higher, nothing is
                ' written and no restart is requested. A non-numeric value makes CInt throw, which
                ' ends the method through the Catch below.
                If CInt(FindAppkey) < LvLWbBrwsr Then
                    Regkey.DeleteValue(MySlcAappName)
                    Regkey.SetValue(MySlcAappName, LvLWbBrwsr, Microsoft.Win32.RegistryValueKind.DWord)
                    WbBrRestrt = True
                End If
            End If
        Catch ex As Exception

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Ошибка при записи в реестр." + vbNewLine +
                                        "Установить версию Internet Explorer для SLC.exe не удалось..." + vbNewLine +
                                        Microsoft.VisualBasic.Left(ex.ToString, 250))
                End Using
            End If

            Exit Sub
        Finally
            Regkey.Close()
        End Try

        ' The emulation mode applies only to a newly started process, so the form is closed after
        ' telling the user. WbBrRestrt is only set True in this method, never reset.
        If WbBrRestrt = True Then

            If LogEnabled = True Then
                Using LogSlcprg As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    LogSlcprg.WriteLine(TimeString & "  Для принятия внесенных в реестр исправлений программа будет перезапущена")
                End Using
            End If

            MsgBox("Для принятия внесенных в реестр исправлений программа будет перезапущена",
           MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Me.Close()
        End If

    End Sub

#End Region


End Class
