' Runs the main form's startup work once it is first shown, and its shutdown work once it is
' closed. On show, it starts the message handling and browser pages, and makes sure the
' spreadsheet library files and the control executable exist in the program folders at the
' expected versions. It then checks the license state: a key with few days left opens the license
' form, and a key with none left also disables the network menus. On close, it copies the database
' files to backup and working locations, then tests restart and update flags in a fixed order. The
' first flag that is set launches another executable and ends the process with End, so the checks
' after it never run.
Imports System.IO
Imports System.Threading

Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each log write opens the log file in append mode with UTF-8 and closes it at End Using, so
    ''' entries already written stay on disk if a later step throws.
    ''' </summary>
    Private Sub FormGeneral_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If LogEnabled = True Then
            Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TxtDbgrWrght.WriteLine(vbNewLine & TimeString & "  " & "FormGeneral Load - Ok.")
            End Using
        End If

        ProcMsgProgTh()                                             'Поток обработки особых сообщений программы от Разработчиков
        HtmlPageCreate()                                            'Запрос на обновление HTML страницы из Интернета
        ' Invoke runs each navigation delegate synchronously on the thread that owns the browser
        ' control. The empty Catch swallows any exception, so a failed navigation does not stop
        ' the library and license checks below.
        Try
            WebBrVerPO.Invoke(New BrInvk(AddressOf NavigateVerPO))         'Выделяем поток под задачу насыщения браузера страницей об обновлениях
            WebBrHelp.Invoke(New BrInvk(AddressOf NavigateHelp))           'Выделяем поток под задачу насыщения браузера страницей Справки ПО
        Catch
        End Try

        Call ProcMnuItemChecked()                                   'Подсвечиваем пункты меню
        Me.Focus()                                                  'Main form always is first forground

        If LogEnabled = True Then
            Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TxtDbgrWrght.WriteLine(TimeString & "  " & "Определяем наличие и версии библиотек табличного редактора...")
            End Using
        End If                                                      'Определяем наличие и соотвествие версии библиотеки редактора таблиц ReoGrid
        ' UnvellPath names the same file as the literal paths below, and the version is read from
        ' it only after the files are known to be present.
        Dim UnvellPath As String = KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll"
        ' Missing files are written from embedded resources first, so GetVersionInfo below finds a
        ' file to read.
        If Not IO.File.Exists(KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll") Then
            My.Computer.FileSystem.WriteAllBytes(KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll", My.Resources.Resource1.unvelldll, False)
        End If
        If Not IO.File.Exists(KernellPth & "\" & "Run" & "\unvell.ReoGrid.XML") Then
            My.Computer.FileSystem.WriteAllBytes(KernellPth & "\" & "Run" & "\unvell.ReoGrid.XML", My.Resources.Resource1.unvellXML, False)
        End If
        Dim Utvlnfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(UnvellPath)
        Dim NUtvl As Integer = Utvlnfo.FileVersion.ToString.Replace(".", "")
        If (NUtvl < 2100) Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Библиотеки табличного редактора присутствуют. Версии устарели. Выгружаем новые...")
                End Using
            End If
            ' The DLL and its XML file are both deleted and rewritten from resources, so they are
            ' replaced as a pair.
            If IO.File.Exists(KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll") Then
                IO.File.Delete(KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll")
            End If
            My.Computer.FileSystem.WriteAllBytes(KernellPth & "\" & "Run" & "\unvell.ReoGrid.dll", My.Resources.Resource1.unvelldll, False)
            If IO.File.Exists(KernellPth & "\" & "Run" & "\unvell.ReoGrid.XML") Then
                IO.File.Delete(KernellPth & "\" & "Run" & "\unvell.ReoGrid.XML")
            End If
            My.Computer.FileSystem.WriteAllBytes(KernellPth & "\" & "Run" & "\unvell.ReoGrid.XML", My.Resources.Resource1.unvellXML, False)
        End If
        ' This message is logged whether or not the files were just replaced.
        If LogEnabled = True Then
            Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TxtDbgrWrght.WriteLine(TimeString & "  " & "Библиотеки табличного редактора присутствуют. Версии библиотек актуальные...")
            End Using
        End If

        ' VB And does not short-circuit, so both comparisons are evaluated. The block runs only
        ' when the two values differ and the counter is above 5; for example, a counter of 5 skips
        ' it.
        If Comparator <> Compared And NoInetKlv > 5 Then                               'Проверяем, не освоена ли программа другим компьютером
            DisCredit = True
            MsgBox("Используемый файл лицензионного ключа поврежден, заблокирован, аннулирован, либо с его помощью была зарегистрирована другая копия программы." & vbNewLine & _
                   "Запуск невозможен.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Используемый файл лицензионного ключа дискредитирован...")
                End Using
            End If
            ' Disabling the form blocks input while FormLicKeyCntrl is shown. The handler does not
            ' exit here and continues with the checks below.
            Me.Enabled = False
            FormLicKeyCntrl.Show()
        End If

        FormGnrlOpen = True
        Dim DestPath As String = KernellPth & "\" & "StartContrl(bbtk).exe"
        Dim DestPathSrt As String = KernellPth & "\" & "StartControl.exe"
        ' A fresh copy is written under the new name only when neither the old name nor the new
        ' name exists, so one of them is present for the version read below.
        If Not IO.File.Exists(DestPath) And Not IO.File.Exists(DestPathSrt) Then
            My.Computer.FileSystem.WriteAllBytes(DestPathSrt, My.Resources.Resource1.StartContrl_bbtk_, False)
        End If
        '-----------Проверяем версию файла StartControl.exe ------------
        Dim StCntlIfo As FileVersionInfo = Nothing
        If IO.File.Exists(DestPath) Then StCntlIfo = FileVersionInfo.GetVersionInfo(DestPath) Else If IO.File.Exists(DestPathSrt) Then StCntlIfo = FileVersionInfo.GetVersionInfo(DestPathSrt)
        Dim NmStCntl As Integer = StCntlIfo.FileVersion.ToString.Replace(".", "")
        ' The file is rewritten when its version differs, or when only the old-named file exists.
        ' Both names are deleted and the file is written as StartControl.exe, so afterwards only
        ' the new name remains.
        If NmStCntl <> 2210 Or Not IO.File.Exists(DestPathSrt) Then
            If IO.File.Exists(DestPath) Then IO.File.Delete(DestPath)
            If IO.File.Exists(DestPathSrt) Then IO.File.Delete(DestPathSrt)
            ' Messages are pumped and the thread pauses 500 ms between the deletes and the
            ' rewrite.
            Application.DoEvents()
            Thread.Sleep(500)
            Application.DoEvents()
            My.Computer.FileSystem.WriteAllBytes(DestPathSrt, My.Resources.Resource1.StartContrl_bbtk_, False)
        End If                                                  'Актуализируем Контрольное ядро Всей программы.
        '--------------------------------------------------------------------
        Using SrokWrit As New StreamWriter(SetFilePth & "slf06.slf", False, System.Text.Encoding.UTF8)
            ' vKeyData(25) replaces the contents of slf06.slf on every start, because the writer
            ' is opened with append False.
            SrokWrit.WriteLine(vKeyData(25))
        End Using
        ' PrepareConnect runs only while days remain. At zero or fewer days, the network menus are
        ' disabled below instead.
        If SrokDayDif > 0 Then PrepareConnect()
        ' Values above 0 and below 15 count as near expiry. For example, 10 shows the license
        ' form, while 20 shows nothing.
        If SrokDayDif < 15 And SrokDayDif > 0 Then
            ' The loop pumps messages until FrmLicShow becomes True, keeping the UI responsive;
            ' the license form is shown only after that.
            Do Until FrmLicShow = True
                Application.DoEvents()
            Loop
            OpenFormClickMnu = False
            FormLicenziya.Show(Me)
            FormLicenziya.Activate()                                 'Нужно ли продлять ключ?
        End If
        ' Zero or negative days means the key has expired. A status label is raised above other
        ' controls, the license form is shown the same way, and the server, exchange, chat, report
        ' and update menus are disabled.
        If SrokDayDif <= 0 Then
            Do Until FrmLicShow = True
                Application.DoEvents()
            Loop
            LblStatusLicKey.BringToFront()
            LblStatusLicKey.Visible = True
            OpenFormClickMnu = False
            FormLicenziya.Show(Me)
            FormLicenziya.Activate()                                'Ключ уже аннулирован?
            If mnuSrvConct.Enabled = False Then
                mnuSrvDisConct.PerformClick()                       'Разрываем связь
                Application.DoEvents()
                mnuSrvConct.Enabled = False
            End If
            ' The connect menu is disabled here whatever its state was in the check above.
            mnuSrvConct.Enabled = False
            mnuDowloadCovers.Enabled = False
            mnuObmenOutSrv.Enabled = False
            mnuObmenInSrv.Enabled = False
            mnuObmen.Enabled = False
            mnuSeeServFile.Enabled = False
            mnuChat.Enabled = False
            mnuSuggestion.Enabled = False                           'Отключаем функционал
            mnuReportError.Enabled = False
            mnuUpdate.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Database copies happen on every close. After that, only the first matching restart or update
    ''' condition runs, because each such branch ends the process with End.
    ''' </summary>
    Private Sub FormGeneral_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The working database is copied to the OLDED backup before the run copy overwrites it
        ' below, so the previous working version is kept.
        If IO.File.Exists(FlPthWrkDB) Then IO.File.Copy(FlPthWrkDB, FlPthBkpDB & "SchLibDBWrk-OLDED.sldb", True) : Thread.Sleep(500) : Application.DoEvents()   'Делаем бекап рабочей базы данных во временную папку, если локальное подключение
        ' In this single-line If, every statement after Then depends on the outer condition. The
        ' last delete and its pause belong to the inner If, so the run database is removed only
        ' when UsngLanDB is False. The run copy is saved as TODAY and then becomes the new working
        ' database.
        If IO.File.Exists(FlPthRunDB) And LanDbFirstConnct = False Then IO.File.Copy(FlPthRunDB, FlPthBkpDB & "SchLibDBWrk-TODAY.sldb", True) : Thread.Sleep(500) : Application.DoEvents() : IO.File.Copy(FlPthRunDB, FlPthWrkDB, True) : Thread.Sleep(500) : Application.DoEvents() : If UsngLanDB = False Then IO.File.Delete(FlPthRunDB) : Thread.Sleep(500) : Application.DoEvents()      'Делаем бекап звагрузочной базы данных во временную папку, если подключение выполняется к локальной базе данных
        ' After a new key activation, RegBbtk.exe is started if it exists. End runs either way, so
        ' the process exits even when that file is absent.
        If NewKeyActivate = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск программы для повторной активации лицензионного ключа...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            ' Each restart branch pauses 500 ms twice around DoEvents before launching the next
            ' process, letting pending messages be handled first.
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            If IO.File.Exists(TmpFilePth & "RegBbtk.exe") Then
                Process.Start(TmpFilePth & "RegBbtk.exe")                                       'После активации нового лицензионного ключа необходимо запустить модуль наладки,
            End If
            End                                                                                 'что пройтись по всей программе и наладить ее заново
        End If
        ' This branch and the BkUpRestart, LanDbRestrt and WbBrRestrt branches below all relaunch
        ' StartControl.exe from KernellPth; they differ only in their log text.
        If ErrRestart = True Or SetPrgRebt = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск программы после критического сбоя...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "StartControl.exe")
            End
        End If
        If BkUpRestart = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск программы для восстановления резервной базы данных...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "StartControl.exe")
            End
        End If
        If LanDbRestrt = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск программы для подключения к удаленной базе данных...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "StartControl.exe")
            End
        End If
        If WbBrRestrt = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск программы для подключения новой версии Интернет Эксплорера...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "StartControl.exe")
            End
        End If
        ' Only UpdatePrg set, or both flags set, starts SLCUp.exe, while only UpdatePrh set starts
        ' the file at DownPthPrh. When UpdateStarted is False, or both flags are False, none of
        ' these branches runs.
        If UpdateStarted = True And UpdatePrg = True And UpdatePrh = False Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Отключение ядра. Запуск модуля обновления программного ядра...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "SLCUp.exe")
            End
        ElseIf UpdateStarted = True And UpdatePrg = False And UpdatePrh = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Отключение ядра. Запуск модуля обновления локальной версии ФПУ...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(DownPthPrh)
            End
        ElseIf UpdateStarted = True And UpdatePrg = True And UpdatePrh = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Отключение ядра. Запуск модуля обновления программного ядра и локальной версии ФПУ...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(KernellPth & "\" & "SLCUp.exe")
            End
        End If
        ' The loop makes up to three passes over slf01.slf. For example, if pass 0 finds the file
        ' and deletes it, pass 1 finds it gone, logs success and exits. If the delete only
        ' succeeds on the last pass, no success line is logged.
        If vProgFullReset = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine("")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Отключение ядра для выполнения полного сброса программы...")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Dim Xcntr As Integer
            For Xcntr = 0 To 2
                If IO.File.Exists(SetFilePth & "slf01.slf") = False Then            'Проверка на отсутствие файла настроек ядра
                    If LogEnabled = True Then
                        Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                            TxtDbgrWrght.WriteLine(TimeString & "  " & "Файл настроек ядра успешно удален.")
                        End Using
                    End If
                    Xcntr = 2        'Счетчик
                    Exit For
                ElseIf IO.File.Exists(SetFilePth & "slf01.slf") = True Then         'В случае неудачного удаления повторяем попытку
                    Try
                        If LogEnabled = True Then
                            Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                                TxtDbgrWrght.WriteLine(TimeString & "  " & "Повторная попытка удалить файл настроек ядра...")
                            End Using
                        End If
                        IO.File.Delete(SetFilePth & "slf01.slf")
                    Catch ex As Exception
                        ' A failed delete is swallowed and followed by a 500 ms pause before the
                        ' next pass.
                        Thread.Sleep(500)
                    End Try
                End If
            Next
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск ядра для выполнения полного сброса программы...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            ' StartControl.exe is launched even if slf01.slf still exists after all three passes.
            Process.Start(KernellPth & "\" & "StartControl.exe")
            End
        End If
        ' This marker file in the temp folder, and the one checked next, trigger a restart from
        ' Application.StartupPath rather than KernellPth.
        If IO.File.Exists(TmpFilePth & "{34af54bd30d0930ecc5090a0cf0ad7}") = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Повторный перезапуск ядра после выполнения полного сброса программы...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(Application.StartupPath & "\" & "StartControl.exe")
            End
        End If
        If IO.File.Exists(TmpFilePth & "{57af5ca65d30d0af0ecc5090a0cf0ad7}") = True Then
            If LogEnabled = True Then
                Using TxtDbgrWrght As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "Перезапуск ядра для принятия настроек после выполнения полного сброса программы...")
                    TxtDbgrWrght.WriteLine(TimeString & "  " & "FormGeneral unLoad - Ok.")
                End Using
            End If
            Application.DoEvents()
            ' This marker is deleted before relaunching, so it does not cause another restart on
            ' the next close; the marker checked above is not deleted.
            IO.File.Delete(TmpFilePth & "{57af5ca65d30d0af0ecc5090a0cf0ad7}")
            Thread.Sleep(500)
            Application.DoEvents()
            Thread.Sleep(500)
            Process.Start(Application.StartupPath & "\" & "StartControl.exe")
            End
        End If
        ' This line is reached only when no earlier branch ended the process. With ServerOk False
        ' the process ends here; otherwise the handler returns and closing continues normally.
        If ServerOk = False Then End
    End Sub
End Class
