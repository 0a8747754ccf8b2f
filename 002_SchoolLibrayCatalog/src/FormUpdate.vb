Imports System.Windows
Imports System.Threading
Imports System.IO

''' <summary>
''' Form that compares local and server versions of the program and of the textbook list (FPU),
''' downloads whatever is newer with up to three WebClient instances, and hands off to installation
''' when it closes. Its state is split between private fields here and shared flags such as
''' UpdatePrg, UpdatePrh, KernUpdtGo, SlcUpUpdte and ServerOk, which FormClosed reads to decide what
''' happens next.
''' </summary>
Public Class FormUpdate

    ' ОБНОВЛЕНИЕ БИБЛИОТЕКИ
    ' ========================================
    '  АЛГОРИТМ обновления программного обеспечения БИБЛИОТЕКИ.

    '   + 1. Обновление списка эксземпляров.
    '   + 2. Синхронизация бащ данных на Серверах Обновления и Локального Пользователя.
    '   + 3. Проверка обновлений.
    '   + 4. Скачиваение обновлений.
    '   + 5. Удаление ранее сохраненных файлов обновления.
    '   + 6. Заливка файлов обновлений в папку готовых файлов установленных на локальном компе.
    '   + 7. Обновление библиотеки, на уровне установки новой версии и ее запуска.

    '   + 8. Проверка правильности работы новой версии.
    '        Ответ на вопросы:
    '        - Стартует ли?
    '        - Не возникает ли ошибок при работе?
    '        - Нет ли проблем с результатами обновления (пропало значение в БД, пропала таблица??? и т.п.)?

    Private Sub Me_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' Only a move with the left button held acts; any other mouse movement is ignored.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Passes a message built from the form's own handle straight to its WndProc, then drops
        ' mouse capture, so pressing on the form's body drags the window.
        Me.WndProc(Message.Create(Me.Handle, 161, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub

#Region " Переменные " ' ================================================================================================================
    Dim TimePing As Integer
    ''' <summary>
    ''' True when the program file needs no download or its download bar reached 100 percent;
    ''' WC1_Complete and WC2_Complete offer installation only once this and PrchDwnld are both True.
    ''' </summary>
    Private ProgDwnld As Boolean
    ''' <summary>
    ''' Same role as ProgDwnld for the list file fetched by WC2.
    ''' </summary>
    Private PrchDwnld As Boolean
    ''' <summary>
    ''' Gate for BttUPDATE_Click: ProcSrvOpen sets it True, FormUpdate_Shown clears it when the
    ''' update module is outdated, and WC3_ProgressChanged sets it again when the module download
    ''' reaches 100 percent.
    ''' </summary>
    Private SlcUpDwnld As Boolean
    ''' <summary>
    ''' Set when the network drops during a download; FormClosed then only hands the main window
    ''' back and skips both installing and deleting files.
    ''' </summary>
    Private vObryv As Boolean
    Private vDelVersionFile As Boolean

    ''' <summary>
    ''' Downloads the program file to DownPthExe; a fresh instance is created on each start, so each
    ''' client gets its handlers attached once.
    ''' </summary>
    Friend WC1 As System.Net.WebClient
    ''' <summary>
    ''' Downloads the list file to DownPthPrh.
    ''' </summary>
    Friend WC2 As System.Net.WebClient
    Friend WC3 As System.Net.WebClient

    ''' <summary>
    ''' Tick count at which Timer1_Tick asks whether to keep waiting; BttUPDATE_Click sets it to 120
    ''' and each Yes adds 60.
    ''' </summary>
    Private TimeDownSec As Integer
    ''' <summary>
    ''' Ticks since the timer was first enabled; only this initializer resets it, so it keeps
    ''' counting across retries within the same form instance.
    ''' </summary>
    Private TimeNum As Integer = 0
#End Region ' ============================================================================================================================


#Region " checking Lan cable connect " ' ==========================================================================
    ''' <summary>
    ''' Closes and disposes the form when no network is available, so every caller must check
    ''' IsDisposed right after it. The warning box appears only when NoInetKlv is above 5; at 5 or
    ''' less the form closes without a message.
    ''' </summary>
    Private Sub LanCableTest()

        If Not My.Computer.Network.IsAvailable Then
            If NoInetKlv > 5 Then
                MsgBox("На Вашем компьютере отсутствует подключение к сети. Проверьте кабель или настройки подключения Wi-Fi." & vbCrLf & _
                       "Обновление программных модулей и Федерального Перечня учебников НЕВОЗМОЖНО.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            End If
            Me.Close()
            Me.Dispose()
        End If

    End Sub
#End Region ' ==================================================================================================== '


#Region " обработка контроля версий " ' ===================================================================
    ''' <summary>
    ''' Fills the version labels and decides what must be downloaded. The four branches cover every
    ''' combination of the two comparisons, so exactly one runs. A component that needs no download
    ''' gets its done flag set True up front, so the both-flags check in the completion handlers
    ''' passes once the one real download ends. Example: local program 5 against server 6 with equal
    ''' list versions gives UpdatePrg True, ProgDwnld False, PrchDwnld True; when WC1 hits 100
    ''' percent ProgDwnld turns True and WC1_Complete prompts.
    ''' </summary>
    Private Sub ProcSrvOpen()

        ' Assumes the update module is current; FormUpdate_Shown runs after Load and may clear
        ' this again.
        SlcUpDwnld = True

        LblServerON.Visible = True
        PicBxServerOnline.Visible = True
        PicBxServerOfline.Visible = False
        LblServerOff.Visible = False

        LblVersionProgLocalValue.Text = LclVersSlc
        LblVersionProgServerValue.Text = NewVersSlc
        LblDateUpdProgrmValue.Text = DateUpdSlc

        LblVersionPerchLocalValue.Text = LclVersFPU
        LblVersionPerchServerValue.Text = NewVersFPU
        LblDateUpdPrchnValue.Text = DateUpdFPU

        ' Both local versions are at least the server's: nothing to fetch, so the update button is
        ' disabled and both done flags are already True.
        If intLclVersSlc >= intNewVersSlc And intLclVersFPU >= intNewVersFPU Then
            LblResultUpdNot.Visible = True
            UpdatePrg = False : UpdatePrh = False
            BttUPDATE.Enabled = False
            PrchDwnld = True : ProgDwnld = True
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  >>> Версии всех установленных компонентов и модулей актуальны.")
                End Using
            End If
        ElseIf intLclVersSlc >= intNewVersSlc And intLclVersFPU < intNewVersFPU Then
            ' Only the list is newer: UpdatePrh alone is set and PrchDwnld is left False until WC2
            ' reaches 100 percent.
            LblResultUpdPrch.Visible = True
            UpdatePrg = False : UpdatePrh = True
            PrchDwnld = False : ProgDwnld = True
        ElseIf intLclVersSlc < intNewVersSlc And intLclVersFPU >= intNewVersFPU Then
            LblResultUpdProg.Visible = True
            UpdatePrg = True : UpdatePrh = False
            PrchDwnld = True : ProgDwnld = False
        ElseIf intLclVersSlc < intNewVersSlc And intLclVersFPU < intNewVersFPU Then
            ' Both are newer, so both downloads must finish before either completion handler can
            ' prompt.
            LblResultUpdALL.Visible = True
            UpdatePrg = True : UpdatePrh = True
            PrchDwnld = False : ProgDwnld = False
        End If

    End Sub
#End Region ' ==================================================================================================

#Region " Выгрузка форм " ' ================================================================================================================

    ''' <summary>
    ''' Runs on every close and takes one of three exits: after a connection drop it only returns
    ''' focus; when installation was accepted (KernUpdtGo) it records what to install and closes the
    ''' main form; otherwise it deletes the downloaded program file and the backup copy and returns
    ''' focus. Separately, a replaced update module makes it show FormUpdateRestart first.
    ''' </summary>
    Private Sub FormUpdate_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Shared flag set True in FormUpdate_Load and cleared here whichever branch follows.
        FormUpdateOpen = False

        If LogEnabled Then
            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(TimeString & "  Update unLoad - Ok.")
            End Using
        End If

        If SlcUpUpdte Then '..............................................................................................
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Модуль обновления программного ядра успешно обновлен...")
                    FileWriter.WriteLine(TimeString & "  Перезапуск формы обновления...")
                End Using
            End If

            ' FormUpdateRestart is shown regardless of which of the branches below runs.
            FormUpdateRestart.Show()
        End If

        ' A dropped connection leaves files as they are; the main window is handed back to
        ' FormGeneral, or focus goes to the license form if that one is open.
        If vObryv Then '...............................................................................................
            ' Отпускаем главное окно
            If Not FormLicKeyCntrlOpen Then
                FormGeneral.Enabled = True : FormGeneral.Focus()
            Else
                FormLicKeyCntrl.Focus()
            End If
        ElseIf KernUpdtGo Then '..........................................................................................

            ' Overwrites SysFilePth with two lines, the program flag first and the list flag
            ' second, each written as the Boolean's text, so whatever reads this file depends on
            ' that order.
            Using FileWriter As New IO.StreamWriter(SysFilePth, False, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(UpdatePrg)
                FileWriter.WriteLine(UpdatePrh)
                FileWriter.Close()
            End Using

            ' Set before FormGeneral.Close, so it is already True while the main form closes.
            UpdateStarted = True
            ' The form disposes itself and pumps pending messages before the main form is closed.
            Me.Dispose()
            Windows.Forms.Application.DoEvents()

            FormGeneral.Close()

        Else '............................................................................................................

            ' Declined or failed update: the downloaded program file and the SLC.exe backup made
            ' by BttUPDATE_Click are removed, and a failed delete is swallowed so closing goes on;
            ' the installing branch above keeps both files.
            If IO.File.Exists(DownPthExe) Then
                Try
                    File.Delete(DownPthExe)
                Catch ex As Exception

                End Try
            End If

            If IO.File.Exists(vAPPLOCAL & "\SchoolLibray\tmp\update\SLCOLD.tmp") Then
                Try
                    File.Delete(vAPPLOCAL & "\SchoolLibray\tmp\update\SLCOLD.tmp")
                Catch ex As Exception

                End Try
            End If

            ' Отпускаем главное окно
            If Not FormLicKeyCntrlOpen Then
                FormGeneral.Enabled = True : FormGeneral.Focus()
            Else
                FormLicKeyCntrl.Focus()
            End If

        End If '..........................................................................................................

    End Sub
#End Region ' ==================================================================================================== '


#Region " Загрузка формы " ' ============================================================================================================

    ''' <summary>
    ''' Runs after FormUpdate_Load, so its settings override what Load and ProcSrvOpen set.
    ''' </summary>
    Private Sub FormUpdate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If LogEnabled Then
            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(TimeString & "  Update load - Ok.")
            End Using
        End If

        ' An outdated update module blocks the normal update: SlcUpDwnld is cleared and the panel
        ' offering to replace the module takes the place of the main panel.
        If intLclVersUPD < intNewVersUPD Then
            SlcUpDwnld = False
            PanelUpdateInform.Visible = True
            PanelUpdateInform.Enabled = True
            Pan.Visible = False
            Pan.Enabled = False
        End If

        ' When the server's list version equals this literal, the list rows are greyed out, the
        ' server value shows zeros and the license-key notice is displayed instead.
        If NewVersFPU = "201501" Then
            LblVersionPerchLocal.Enabled = False
            LblVersionPerchLocalValue.Enabled = False
            LblVersionPerchServer.Enabled = False
            LblVersionPerchServerValue.Enabled = False
            LblVersionPerchServerValue.Text = "000000"
            LblDateUpdPrchn.Enabled = False
            LblDateUpdPrchnValue.Enabled = False
            LblResultLicKeyState.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Checks connectivity in a fixed order: reset shared flags, lock the main window, test the
    ''' network, ping the internet, ping the server with one optional retry, then show either the
    ''' offline state or the versions through ProcSrvOpen. A failed step ends the handler early and
    ''' leaves its panel or buttons for the user.
    ''' </summary>
    Private Sub FormUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.Resource1.down161

        If LogEnabled Then
            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(TimeString & "  FormUpdate Load - Ok.")
            End Using
        End If

        'Инициализация грядущего обновления
        KernUpdtGo = False
        ' KernUpdtGo and SlcUpUpdte are reset so values left by an earlier opening of the form
        ' cannot steer FormClosed.
        SlcUpUpdte = False
        If SearchUpdt Then
            LabelHeader2.Visible = True
        ElseIf Not SearchUpdt Then
            LabelHeader1.Visible = True
        End If

        ' The main window is locked here and released again by FormClosed.
        vObryv = False
        ' блокируем главное меню программы
        FormGeneral.Enabled = False
        FormUpdateOpen = True

        ' LanCableTest may dispose the form, so the check that follows must come before any
        ' control is touched.
        LanCableTest()
        If Me.IsDisposed Then Exit Sub

        PingInet()

        ' PingInet reports through InetOkYa1 and InetOkYa2; only when both are False does the
        ' no-connection panel appear, and BttReConnectOK_Click retries from it.
        If Not InetOkYa1 And Not InetOkYa2 Then
            PanelNoConnect.Visible = True
            PanelNoConnect.Enabled = True
            Exit Sub
        Else
            If InetOkYa1 Or InetOkYa2 Then
                LblInetState.ForeColor = Color.DarkGreen
                PingServ()
            End If
        End If

        ' The server gets one more try, only if the user answers Yes; ServerOk is then read again
        ' below.
        If Not ServerOk Then
            If MsgBox("Сервер обновлений временно недоступен. Повторить попытку подключения?", vbQuestion _
                                       + vbYesNo + vbCritical, "Школьная БИБЛИОТЕКА") = vbYes Then
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Повторная попытка пропинговать сервер...")
                    End Using
                End If
                PingServ()
            End If
        End If

        ' Offline state: updating is disabled, the exit button is relabelled and the reconnect
        ' button is shown for BttReConnect_Click.
        If Not ServerOk Then
            BttUPDATE.Enabled = False
            BttESC.Text = "ВЫЙТИ"
            PicBxServerOfline.Visible = True
            LblServerOff.Visible = True
            LblServerON.Visible = False
            PicBxServerOnline.Visible = False

            '=======================================
            BttReConnect.Enabled = True
            BttReConnect.Visible = True
            BttUPDATE.Enabled = False

            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Сервисы обновлений временно недоступны...")
                End Using
            End If
        Else
            ProcSrvOpen()
        End If


    End Sub
#End Region ' ========================================================================================================================


#Region " Кнопки ESC " ' ==================================================================================================

    ''' <summary>
    ''' Each close button only calls Close, so FormClosed alone decides what is kept or deleted.
    ''' </summary>
    Private Sub BttESC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttESC.Click
        Me.Close()
    End Sub

    Private Sub BttReConnectESC_Click(sender As System.Object, e As System.EventArgs) Handles BttReConnectESC.Click
        Me.Close()
    End Sub

    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Retry from the no-connection panel; it repeats Load's checks without the server retry
    ''' prompt. The panel is hidden and DoEvents lets it repaint away before the blocking checks
    ''' run.
    ''' </summary>
    Private Sub BttReConnectOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttReConnectOK.Click

        PanelNoConnect.Visible = False
        PanelNoConnect.Enabled = False
        Windows.Forms.Application.DoEvents()

        LanCableTest()
        If Me.IsDisposed Then Exit Sub

        PingInet()

        If Not InetOkYa1 And Not InetOkYa2 Then
            PanelNoConnect.Visible = True
            PanelNoConnect.Enabled = True
            Exit Sub
        Else
            If InetOkYa1 Or InetOkYa2 Then
                LblInetState.ForeColor = Color.DarkGreen
                PingServ()
            End If
        End If

        If Not ServerOk Then
            BttUPDATE.Enabled = False
            BttESC.Text = "ВЫЙТИ"
            PicBxServerOfline.Visible = True
            LblServerOff.Visible = True
            LblServerON.Visible = False
            PicBxServerOnline.Visible = False

            ' On server failure the version labels are reset to placeholders, since ProcSrvOpen
            ' will not refill them.
            LblVersionProgLocalValue.Text = "- - -"
            LblVersionProgServerValue.Text = "- - -"
            LblDateUpdProgrmValue.Text = "- - -"

            LblVersionPerchLocalValue.Text = "- - -"
            LblVersionPerchServerValue.Text = "- - -"
            LblDateUpdPrchnValue.Text = "- - -"

            '=======================================
            BttReConnect.Enabled = True
            BttReConnect.Visible = True
            BttUPDATE.Enabled = False

        Else
            ProcSrvOpen()
        End If

    End Sub

    ''' <summary>
    ''' Retry from the offline state; it skips the network test and on success enables the update
    ''' button before ProcSrvOpen, which disables it again when nothing is newer.
    ''' </summary>
    Private Sub BttReConnect_Click(sender As System.Object, e As System.EventArgs) Handles BttReConnect.Click

        PingInet()

        If Not InetOkYa1 And Not InetOkYa2 Then
            PanelNoConnect.Visible = True
            PanelNoConnect.Enabled = True
            Exit Sub
        Else
            If InetOkYa1 Or InetOkYa2 Then
                LblInetState.ForeColor = Color.DarkGreen
                PingServ()
            End If
        End If

        If Not ServerOk Then
            BttUPDATE.Enabled = False
            BttESC.Text = "ВЫЙТИ"
            PicBxServerOfline.Visible = True
            LblServerOff.Visible = True
            LblServerON.Visible = False
            PicBxServerOnline.Visible = False
        Else

            '=======================================
            BttReConnect.Enabled = False
            BttReConnect.Visible = False
            BttUPDATE.Enabled = True

            ProcSrvOpen()

        End If

    End Sub

#End Region ' =========================================================================================================================


    ''' <summary>
    ''' Completion of the program download. If the file arrived while the list download is still
    ''' pending, nothing happens here and WC2_Complete prompts later. Accepting sets KernUpdtGo and
    ''' closes, so FormClosed records the flags and shuts the main form; declining clears both
    ''' flags, deletes both downloads and closes.
    ''' </summary>
    Private Sub WC1_Complete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            ' Both flags True means every needed file is done, including one that ProcSrvOpen
            ' marked as not needed.
            If PrchDwnld And ProgDwnld Then
                Timer1.Enabled = False
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Все необходимые файлы обновлений загружены. Запрашиваем разрешение на установку обновлений...")
                    End Using
                End If
                Dim SetUp As MsgBoxResult = MsgBox("Все необходимые файлы обновлений загружены. Обновить программу сейчас?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                If SetUp = MsgBoxResult.No Then
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Получен отказ от установки загруженных обновлений. Закрываем форму обновления ПО.")
                        End Using
                    End If
                    UpdatePrg = False : UpdatePrh = False

                    ' УДАЛЯЕМ файл готового обновления.
                    Try
                        If IO.File.Exists(DownPthExe) Then
                            IO.File.Delete(DownPthExe)
                        End If
                        If IO.File.Exists(DownPthPrh) Then
                            IO.File.Delete(DownPthPrh)
                        End If
                    Catch ex As Exception
                        If LogEnabled Then
                            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                FileWriter.WriteLine(TimeString & "  Не удалось удалить загруженные файлы обновления ПО.")
                            End Using
                        End If
                    End Try

                    Timer1.Enabled = False
                    Me.Close() : Exit Sub
                Else
                    KernUpdtGo = True
                    WC1.Dispose()
                    Me.Close()
                End If
            End If
        Else
            ' On error the user may retry; Yes re-enables the update button and clicks it, which
            ' reruns BttUPDATE_Click and restarts each download whose flag is set and whose client
            ' is idle.
            KernUpdtGo = False
            Dim Repeat As MsgBoxResult = MsgBox("Произошла ошибка при загрузке файла обновления прораммы. Повторить попытку?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Произошла ошибка при загрузке файла обновления прораммы." & vbCrLf & vbCrLf & _
                                         Strings.Left(e.Error.ToString, 250))
                End Using
            End If
            If Repeat = MsgBoxResult.No Then
                UpdatePrg = False
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Получен отказ.")
                    End Using
                End If
                Me.Close()
            End If
            If Repeat = MsgBoxResult.Yes Then
                UpdatePrg = True
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Получено согласие. Предпринимаем повторную попытку...")
                    End Using
                End If
                BttUPDATE.Enabled = True
                BttUPDATE.PerformClick()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as WC1_Complete for the list file; whichever download completes while both flags
    ''' are True shows the install prompt.
    ''' </summary>
    Private Sub WC2_Complete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            If PrchDwnld And ProgDwnld Then
                Timer1.Enabled = False
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Все необходимые файлы обновлений загружены. Запрашиваем разрешение на установку обновлений...")
                    End Using
                End If
                Dim SetUp As MsgBoxResult = MsgBox("Все необходимые файлы обновлений загружены. Обновить программу сейчас?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                If SetUp = MsgBoxResult.No Then
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Получен отказ от установки загруженных обновлений. Закрываем форму обновления ПО.")
                        End Using
                    End If
                    UpdatePrg = False : UpdatePrh = False

                    ' УДАЛЯЕМ файл готового обновления.
                    Try
                        If IO.File.Exists(DownPthExe) Then
                            IO.File.Delete(DownPthExe)
                        End If
                        If IO.File.Exists(DownPthPrh) Then
                            IO.File.Delete(DownPthPrh)
                        End If
                    Catch ex As Exception
                        If LogEnabled Then
                            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                FileWriter.WriteLine(TimeString & "  Не удалось удалить загруженные файлы обновления ПО.")
                            End Using
                        End If
                    End Try

                    Timer1.Enabled = False
                    Me.Close() : Exit Sub
                Else
                    KernUpdtGo = True
                    Me.Close()
                End If
            End If
        Else
            KernUpdtGo = False
            Dim Repeat As MsgBoxResult = MsgBox("Произошла ошибка при загрузке файла обновления перечня. Повторить попытку?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    ' Unlike the program branch, the full exception text is logged here without
                    ' the 250-character cut.
                    FileWriter.WriteLine(TimeString & "  Произошла ошибка при загрузке файла обновления перечня." & e.Error.ToString)
                End Using
            End If
            If Repeat = MsgBoxResult.No Then
                UpdatePrh = False
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Получен отказ.")
                    End Using
                End If
                WC2.Dispose()
                Me.Close()
            End If
            If Repeat = MsgBoxResult.Yes Then
                UpdatePrh = True
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Получено согласие. Предпринимаем повторную попытку...")
                    End Using
                End If
                BttUPDATE.Enabled = True
                BttUPDATE.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Completion of the update-module download; SlcUpDwnld was set by WC3_ProgressChanged at 100
    ''' percent. On Yes the downloaded SLCUp.exe replaces the copy in KernellPth, but only when both
    ''' files exist, and SlcUpUpdte then makes FormClosed show FormUpdateRestart.
    ''' </summary>
    Private Sub WC3_Complete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            If SlcUpDwnld Then
                Dim SetUp As MsgBoxResult = MsgBox("Файл обновления загружен. Обновить программу сейчас?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
                If SetUp = MsgBoxResult.Yes Then
                    If IO.File.Exists(TmpFilePth & "update\SLCUp.exe") Then
                        ' The old file is deleted first and the code waits about a second while
                        ' pumping messages before copying with overwrite.
                        If IO.File.Exists(KernellPth & "\SLCUp.exe") Then
                            IO.File.Delete(KernellPth & "\SLCUp.exe")
                            Windows.Forms.Application.DoEvents()
                            Thread.Sleep(1000)
                            Windows.Forms.Application.DoEvents()
                            IO.File.Copy(TmpFilePth & "update\SLCUp.exe", KernellPth & "\SLCUp.exe", True)
                        End If
                    End If
                    ' SlcUpUpdte is set on Yes even when no copy took place.
                    SlcUpUpdte = True : WC3.Dispose() : Me.Close()
                End If
            End If
        Else
            ' A retry clicks BttUpdateSLCUpYes, which deletes the partial file and reads the
            ' address again.
            Dim Repeat As MsgBoxResult = MsgBox("Произошла ошибка при загрузке файла обновления. Повторить попытку?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            If Repeat = MsgBoxResult.No Then
                UpdateSLC = False : Me.Close()
            End If
            If Repeat = MsgBoxResult.Yes Then
                UpdateSLC = True : BttUpdateSLCUpYes.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The bar mirrors the percentage, and reaching 100 is what marks the program file done; a lost
    ''' network shows a box, sets vObryv and closes the form.
    ''' </summary>
    Private Sub WC1_ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("Произошел обрыв связи! Завершение загрузки невозможно." & vbCrLf & _
                   "Проверьте кабель и настройки подключения!", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            vObryv = True : Me.Close()
        End If
        ' ProgDwnld depends on the bar value, so changing the bar's range changes when the file
        ' counts as done.
        If ProgressBar1.Value = 100 Then ProgDwnld = True
    End Sub

    ''' <summary>
    ''' Same as WC1_ProgressChanged for the list download, driving PrchDwnld.
    ''' </summary>
    Private Sub WC2_ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        ProgressBar2.Value = e.ProgressPercentage
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("Произошел обрыв связи! Завершение загрузки невозможно." & vbCrLf & _
                   "Проверьте кабель и настройки подключения!", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            vObryv = True : Me.Close()
        End If
        If ProgressBar2.Value = 100 Then PrchDwnld = True
    End Sub

    ''' <summary>
    ''' Same again for the module download, driving SlcUpDwnld, which WC3_Complete checks.
    ''' </summary>
    Private Sub WC3_ProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        ProgressBar3.Value = e.ProgressPercentage
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("Произошел обрыв связи! Завершение загрузки невозможно." & vbCrLf & _
                   "Проверьте кабель и настройки подключения.", MsgBoxStyle.Critical, "Школьная БИБЛИОТЕКА")
            vObryv = True : Me.Close()
        End If
        If ProgressBar3.Value = 100 Then SlcUpDwnld = True
    End Sub

    ''' <summary>
    ''' Starts the downloads chosen by ProcSrvOpen and refuses while the update module is outdated.
    ''' Otherwise it starts Timer1 with a 120-tick limit, backs up SLC.exe as SLCOLD.tmp, and for
    ''' the program and the list, when its flag is set and its client is not busy, reads the
    ''' download address from the `Version` table over JobConStr and starts an async download. A
    ''' database error closes the connection, re-enables the buttons and returns.
    ''' </summary>
    Private Sub BttUPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttUPDATE.Click
        If LogEnabled Then
            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(TimeString & "  Начинаем обновление модулей...")
            End Using
        End If

        If Not SlcUpDwnld Then
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Устарел модуль обновления. Обновление компонентов и перечня выполнить невозможно...")
                End Using
            End If
            MsgBox("Устарел модуль обновления. Обновление компонентов программы и локальной версии перечня выполнить невозможно...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            LblTimer.Visible = True
            Timer1.Enabled = True
            ' Limit read by Timer1_Tick; TimeNum is not reset here.
            TimeDownSec = 120

            '_______________________________________________________________________________________________________________________________

            IO.File.Copy(vAPPLOCAL & "\SchoolLibray\Run\SLC.exe", vAPPLOCAL & "\SchoolLibray\tmp\update\SLCOLD.tmp", True)

            ' The busy check stops a second program download from starting while WC1 still runs,
            ' which matters when a retry calls PerformClick.
            If UpdatePrg And Not (WC1 IsNot Nothing AndAlso WC1.IsBusy) Then
                BttESC.Enabled = False
                BttUPDATE.Enabled = False
                BttClose.Enabled = False
                ' Cleared so the other download's completion cannot offer installation before this
                ' file is done.
                ProgDwnld = False
                '—————————————————————————————————————————————————————————————————————————————
                ' обновляем файл обновления
                If IO.File.Exists(DownPthExe) Then
                    IO.File.Delete(DownPthExe)
                End If
                '—————————————————————————————————————————————————————————————————————————————
                '!!!!    Открываем коллективную базу данных и обновляем путь в БД     !!!!
                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Выясняем расположение нового ядра...")
                    End Using
                End If
                ' The address is the first column of the first row of `Version`; other rows are
                ' not read.
                Dim sSQLVersGetAddr As New MySql.Data.MySqlClient.MySqlCommand _
                ("SELECT `Version`.`bibladrs` FROM `Version`", JobConStr)

                Dim NewVersDS9 As New MySql.Data.MySqlClient.MySqlDataAdapter(sSQLVersGetAddr)
                Dim gVers9 As New DataTable

                Try
                    NewVersDS9.Fill(gVers9)
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Адрес обновления получен. Запускаем асинхронную загрузку файла ядра...")
                        End Using
                    End If
                Catch ex As Exception
                    '- - - - - Обработка ошибок - - - - - 
                    ' При ошибке закрываем подключение
                    If JobConStr.State = ConnectionState.Open Then
                        ' The shared connection is closed only if open, then the buttons are
                        ' re-enabled so the user can try again.
                        JobConStr.Close()
                    End If

                    MsgBox("Код ошибки 2х0205" & vbCrLf & "Произошла ошибка при обращении к коллективной базе данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Произошла ошибка при обращении к коллективной базе данных. Код ошибки 2х0205." & _
                                                 vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    BttESC.Enabled = True
                    BttUPDATE.Enabled = True : BttClose.Enabled = True : Exit Sub
                End Try

                WC1 = New System.Net.WebClient
                AddHandler WC1.DownloadProgressChanged, AddressOf WC1_ProgressChanged
                AddHandler WC1.DownloadFileCompleted, AddressOf WC1_Complete
                ' Progress and completion events of the new client go to the WC1 handlers; the
                ' file is written straight to DownPthExe.
                WC1.DownloadFileAsync(New Uri(gVers9.AsEnumerable.ElementAtOrDefault(0).Item(0)), DownPthExe)

            End If

            '_______________________________________________________________________________________________________________________________

            If UpdatePrh And Not (WC2 IsNot Nothing AndAlso WC2.IsBusy) Then
                BttESC.Enabled = False
                BttUPDATE.Enabled = False
                BttClose.Enabled = False
                ' Same reset as for the program download, here for the list.
                PrchDwnld = False

                '——————————————————————————————————————————————————————————————————————————————
                ' обновляем файл обновления
                If IO.File.Exists(DownPthPrh) Then
                    IO.File.Delete(DownPthPrh)
                End If

                '——————————————————————————————————————————————————————————————————————————————
                '!!!!    Открываем общественную базу данных и обновляем путь в БД     !!!!

                If LogEnabled Then
                    Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FileWriter.WriteLine(TimeString & "  Выясняем расположение нового перечня...")
                    End Using
                End If
                ' The list address comes from the `fpuaddress` column of the same table.
                Dim NewVersDS As New MySql.Data.MySqlClient.MySqlCommand _
                ("SELECT `Version`.`fpuaddress` FROM `Version`", JobConStr)
                Dim NewVersDS2 As New MySql.Data.MySqlClient.MySqlDataAdapter(NewVersDS)
                Dim gVers2 As New DataTable

                Try
                    NewVersDS2.Fill(gVers2)
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Адрес обновления получен. Запускаем асинхронную загрузку файла перечня...")
                        End Using
                    End If
                Catch ex As Exception
                    '- - - - - Обработка ошибок - - - - - 
                    ' При ошибке закрываем подключение
                    If JobConStr.State = ConnectionState.Open Then
                        JobConStr.Close()
                    End If

                    MsgBox("Код ошибки 2х0206" & vbCrLf & "Произошла ошибка при обращении к общественной базе данных. Код ошибки 2х0206.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Произошла ошибка при обращении к общественной базе данных." & vbCrLf & vbCrLf & _
                                                 Strings.Left(ex.ToString, 250))
                        End Using
                    End If
                    BttESC.Enabled = True
                    BttUPDATE.Enabled = True : BttClose.Enabled = True : Exit Sub
                End Try

                WC2 = New System.Net.WebClient
                AddHandler WC2.DownloadProgressChanged, AddressOf WC2_ProgressChanged
                AddHandler WC2.DownloadFileCompleted, AddressOf WC2_Complete
                ' Downloads to DownPthPrh; WC2_ProgressChanged and WC2_Complete take over.
                WC2.DownloadFileAsync(New Uri(gVers2.AsEnumerable.ElementAtOrDefault(0).Item(0)), DownPthPrh)
            End If
        End If
    End Sub

    Private Sub BttUpdateSLCUpYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttUpdateSLCUpYes.Click
        ' обновляем файл обновления
        If IO.File.Exists(vAPPLOCAL & "\SchoolLibray\tmp\update\SLCUp.exe") Then
            IO.File.Delete(vAPPLOCAL & "\SchoolLibray\tmp\update\SLCUp.exe")
        End If

        '!!!!    Открываем коллективную базу данных и обновляем путь в БД     !!!!
        Dim NewVersDSSLCUp As New MySql.Data.MySqlClient.MySqlCommand _
        ("SELECT `Version`.`biblupdtadrs` FROM `Version`", JobConStr)

        Dim NewVersDSSLCUp2 As New MySql.Data.MySqlClient.MySqlDataAdapter(NewVersDSSLCUp)
        Dim gVersSLCUp As New DataTable
        If LogEnabled Then
            Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                FileWriter.WriteLine(TimeString & "  Выясняем расположение нового модуля обновлений...")
            End Using
        End If
        Try
            NewVersDSSLCUp2.Fill(gVersSLCUp)
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Адрес обновления получен. Запускаем асинхронную загрузку модуля обновлений...")
                End Using
            End If
        Catch ex As Exception
            '- - - - - Обработка ошибок - - - - - 
            ' При ошибке закрываем подключение
            If JobConStr.State = ConnectionState.Open Then
                JobConStr.Close()
            End If

            MsgBox("Код ошибки 2х0207" & vbCrLf & "Произошла ошибка при обращении к коллективной базе данных.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled Then
                Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FileWriter.WriteLine(TimeString & "  Произошла ошибка при обращении к коллективной базе данных. Код ошибки 2х0207." & _
                                         vbCrLf & vbCrLf & Strings.Left(ex.ToString, 250))
                End Using
            End If
            BttESC.Enabled = True
            BttUPDATE.Enabled = True : BttClose.Enabled = True : Exit Sub
        End Try

        WC3 = New System.Net.WebClient
        AddHandler WC3.DownloadProgressChanged, AddressOf WC3_ProgressChanged
        AddHandler WC3.DownloadFileCompleted, AddressOf WC3_Complete
        WC3.DownloadFileAsync(New Uri(gVersSLCUp.AsEnumerable.ElementAtOrDefault(0).Item(0)), vAPPLOCAL & "\SchoolLibray\tmp\update\SLCUp.exe")

    End Sub

    ''' <summary>
    ''' Declining the module update. The warning shows while SlcUpDwnld is False, which holds
    ''' whenever the panel was shown and no module download reached 100 percent; the form then
    ''' closes and FormClosed cleans up.
    ''' </summary>
    Private Sub BttUpdateSLCUpNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BttUpdateSLCUpNo.Click
        If Not SlcUpDwnld Then
            MsgBox("ОБРАТИТЕ ВНИМАНИЕ!" + vbCrLf + vbCrLf + _
                   "Без замены модуля обновления Вы не сможете получать новые версии компонентов программы и локальной версии перечня!", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        End If
        PanelUpdateInform.Visible = False
        PanelUpdateInform.Enabled = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts ticks since downloads started and, when the count reaches TimeDownSec, asks whether
    ''' to keep waiting. Example: the first prompt comes at tick 120; Yes moves the limit to 180, so
    ''' the next prompt comes 60 ticks later. No cancels the busy clients, deletes the downloaded
    ''' files and closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimeNum = TimeNum + 1
        LblTimer.Text = TimeNum.ToString

        ' An equality test works because the count rises by one per tick and the limit only grows
        ' on Yes, always above the current count.
        If TimeNum = TimeDownSec Then
            Dim Wait As MsgBoxResult = MsgBox("Загрузка модулей выполняется дольше обычного. " & vbCrLf & _
                   "Вы можете продолжить ожидание загрузки или закрыть форму и попробовать обновить программу при следующем запуске." & vbCrLf & vbCrLf & _
                   "Подождать завершения загрузки еще 1 минуту?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            If Wait = MsgBoxResult.Yes Then
                TimeDownSec = TimeDownSec + 60
            Else
                UpdatePrg = False : UpdatePrh = False
                If WC1 IsNot Nothing AndAlso WC1.IsBusy Then
                    WC1.CancelAsync()
                    ' DoEvents after each cancel lets pending messages run before the files are
                    ' deleted below.
                    Windows.Forms.Application.DoEvents()
                End If
                If WC2 IsNot Nothing AndAlso WC2.IsBusy Then
                    WC2.CancelAsync()
                    Windows.Forms.Application.DoEvents()
                End If

                Try
                    If IO.File.Exists(DownPthExe) Then
                        IO.File.Delete(DownPthExe)
                    End If
                    If IO.File.Exists(DownPthPrh) Then
                        IO.File.Delete(DownPthPrh)
                    End If
                Catch ex As Exception
                    If LogEnabled Then
                        Using FileWriter As New IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            FileWriter.WriteLine(TimeString & "  Не удалось удалить загруженные файлы обновления ПО.")
                        End Using
                    End If
                End Try

                ' The timer is stopped before closing so no further prompt can appear during
                ' FormClosed.
                Timer1.Enabled = False
                Me.Close() : Exit Sub
            End If
        End If
    End Sub

End Class
