' Runs the startup splash form: a random background, detection of local and server module
' versions, temp-file and log cleanup, a progress bar, and then the main form fading in. Load
' picks the background and the mode header, and Shown starts Timer1 and does the version and file
' work. Timer1 fills the progress bar and hands off to Timer2, which fades FormGeneral in and
' closes this form. FormClosed then uses the version strings filled in by Shown, and flags shared
' with other forms, to choose between quitting, showing FormUpdate, or starting FormGeneral's
' internet test timer.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32
Imports SchoolLibrayCatalog.Module2

Public Class FormStartProgramm
    ''' <summary>
    ''' Progress bar position; Timer1 adds 0.5 per tick starting from 1, so it takes 198 ticks to
    ''' reach 100.
    ''' </summary>
    Dim vPercent1 As Double = 1
    ''' <summary>
    ''' FormGeneral opacity in percent; Timer2 adds 3 per tick (1, 4, … 97, 100).
    ''' </summary>
    Dim vPercent2% = 1

    Private Sub FormStartProgramm_FormClosed(
    ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' In access mode the password form is shown, and the message loop is pumped until it sets
        ' one of the two wait flags; the close handler does not go on until then.
        If ModeAccess = True Then
            FormPassRequest.Show(FormGeneral)
            FormPassRequest.TopMost = True
            Do Until PassOkWait = True Or PassErWait = True
                Windows.Forms.Application.DoEvents()
                Windows.Forms.Application.DoEvents()
                Windows.Forms.Application.DoEvents()
            Loop
        End If

        ' A failed password check closes the main form as well, which ends the application.
        If PassErWait = True Then
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok." & vbNewLine)
                End Using
            End If
            FormGeneral.Close()
            Me.Dispose()
            GC.Collect()
        Else
            ' When the three server version strings equal the literals tested here, no update or
            ' license step follows and only this form is disposed.
            If NewVersSlc = "0.0.0.000" And NewVersFPU = "100000" And NewVersUpd = "0.0.0.000" Then
                If LogEnabled = True Then
                    Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        logwrite.WriteLine(TimeString & "  StartProgramm Unload - Ok." & vbNewLine)
                    End Using
                End If
                Me.Dispose()
                GC.Collect()
            Else
                ' Set before the update checks, so it holds on every path past this point,
                ' including the early exits.
                FrmLicShow = True
                If DisCredit = False Then
                    SearchUpdt = False
                    intLclVersSlc = Convert.ToInt32(Replace(LclVersSlc, ".", ""))
                    intNewVersSlc = Convert.ToInt32(Replace(NewVersSlc, ".", ""))
                    intLclVersFPU = Convert.ToInt32(Replace(LclVersFPU, ".", ""))
                    intNewVersFPU = Convert.ToInt32(Replace(NewVersFPU, ".", ""))
                    intLclVersUPD = Convert.ToInt32(Replace(LclVersUpd, ".", ""))
                    intNewVersUPD = Convert.ToInt32(Replace(NewVersUpd, ".", ""))

                    ' A newer update module is checked first, ahead of the program and list
                    ' comparisons below.
                    If intLclVersUPD < intNewVersUPD Then
                        If AutoUpdate = True Then
                            FormUpdate.Visible = False
                            FormUpdate.Show(FormGeneral)
                            If LogEnabled = True Then
                                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok." & vbNewLine)
                                End Using
                            End If
                            Me.Dispose()
                            GC.Collect()
                            Exit Sub
                        End If
                    End If

                    ' Between them, this branch and the two that follow cover every case where the
                    ' program version, the list version or both are older than on the server.
                    If intLclVersSlc >= intNewVersSlc And intLclVersFPU < intNewVersFPU Then
                        If AutoUpdate = True Then
                            FormUpdate.Visible = False
                            FormUpdate.Show(FormGeneral)
                            If LogEnabled = True Then
                                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok." & vbNewLine)
                                End Using
                            End If
                            Me.Dispose()
                            GC.Collect()
                            Exit Sub
                        End If
                    End If

                    If intLclVersSlc < intNewVersSlc And intLclVersFPU >= intNewVersFPU Then
                        If AutoUpdate = True Then
                            FormUpdate.Visible = False
                            FormUpdate.Show(FormGeneral)
                            If LogEnabled = True Then
                                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok." & vbNewLine)
                                End Using
                            End If
                            Me.Dispose()
                            GC.Collect()
                            Exit Sub
                        End If
                    End If

                    If intLclVersSlc < intNewVersSlc And intLclVersFPU < intNewVersFPU Then
                        ' With AutoUpdate off, none of these branches exits, so control falls
                        ' through to the normal start below.
                        If AutoUpdate = True Then
                            FormUpdate.Visible = False
                            FormUpdate.Show(FormGeneral)
                            If LogEnabled = True Then
                                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                                    logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok." & vbNewLine)
                                End Using
                            End If
                            Me.Dispose()
                            GC.Collect()
                            Exit Sub
                        End If
                    End If
                End If
                If LogEnabled = True Then
                    Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        logwrite.WriteLine(TimeString & "  FormStartProgramm unLoad - Ok.")
                    End Using
                End If
                ' Reached when DisCredit is set or no automatic update was launched; the main
                ' form's internet test timer is started only here.
                FormGeneral.TimerTestInet.Start()
                Me.Dispose()
                GC.Collect()
            End If
        End If
    End Sub

    Private Sub FormStartProgramm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reset so that a value left over from an earlier run does not end the password wait in
        ' FormClosed.
        PassOkWait = False
        '---------Block Background start------------
        Dim rdmImgWllppr%
        ' Seeds Rnd from the system timer so the background differs between runs.
        Randomize()
        For i = 0 To 10
            ' Int(Rnd() * 31) lies in 0..30, so the value is 1..31; only the last of the 11 draws
            ' is used.
            rdmImgWllppr = CInt(Int(Rnd() * 31)) + 1
        Next
        Select Case rdmImgWllppr
            Case 1
                ' Each case loads the resource whose name matches the drawn number.
                Me.BackgroundImage = My.Resources.Resource1._1
            Case 2
                Me.BackgroundImage = My.Resources.Resource1._2
            Case 3
                Me.BackgroundImage = My.Resources.Resource1._3
            Case 4
                Me.BackgroundImage = My.Resources.Resource1._4
            Case 5
                Me.BackgroundImage = My.Resources.Resource1._5
            Case 6
                Me.BackgroundImage = My.Resources.Resource1._6
            Case 7
                Me.BackgroundImage = My.Resources.Resource1._7
            Case 8
                Me.BackgroundImage = My.Resources.Resource1._8
            Case 9
                Me.BackgroundImage = My.Resources.Resource1._9
            Case 10
                Me.BackgroundImage = My.Resources.Resource1._10
            Case 11
                Me.BackgroundImage = My.Resources.Resource1._11
            Case 12
                Me.BackgroundImage = My.Resources.Resource1._12
            Case 13
                Me.BackgroundImage = My.Resources.Resource1._13
            Case 14
                Me.BackgroundImage = My.Resources.Resource1._14
            Case 15
                Me.BackgroundImage = My.Resources.Resource1._15
            Case 16
                Me.BackgroundImage = My.Resources.Resource1._16
            Case 17
                Me.BackgroundImage = My.Resources.Resource1._17
            Case 18
                Me.BackgroundImage = My.Resources.Resource1._18
            Case 19
                Me.BackgroundImage = My.Resources.Resource1._19
            Case 20
                Me.BackgroundImage = My.Resources.Resource1._20
            Case 21
                Me.BackgroundImage = My.Resources.Resource1._21
            Case 22
                Me.BackgroundImage = My.Resources.Resource1._22
            Case 23
                Me.BackgroundImage = My.Resources.Resource1._23
            Case 24
                Me.BackgroundImage = My.Resources.Resource1._24
            Case 25
                Me.BackgroundImage = My.Resources.Resource1._25
            Case 26
                Me.BackgroundImage = My.Resources.Resource1._26
            Case 27
                Me.BackgroundImage = My.Resources.Resource1._27
            Case 28
                Me.BackgroundImage = My.Resources.Resource1._28
            Case 29
                Me.BackgroundImage = My.Resources.Resource1._29
            Case 30
                Me.BackgroundImage = My.Resources.Resource1._30
            Case 31
                Me.BackgroundImage = My.Resources.Resource1._31
        End Select
        '-----------Block Background end------------

        Windows.Forms.Application.DoEvents()
        ' Cleared on every start so that update state from an earlier run is not carried over.
        UpdateStarted = False

        If LogEnabled = True Then
            Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                logwrite.WriteLine(vbNewLine & TimeString & "  FormStartProgramm load - Ok.")
            End Using
        End If
        '--------------Block Asp Start---------------
        If File.Exists(SetFilePth & "slf35.slf") Then
            ' The presence of slf35.slf alone selects the header text and colors; without it the
            ' label keeps its designer text and only the log line differs.
            LblHdrMode.Text = "Модуль обработки отчетов"
            LblHdrMode.BackColor = Color.Coral
            LblHdrMode.ForeColor = Color.Cyan
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Загружается режим обработки отчетов (Центр)." & vbNewLine)
                End Using
            End If
        Else
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Загружается режим подготовки отчетов (Клиент)." & vbNewLine)
                End Using
            End If
        End If
        ' Shown in both modes, after the text and colors have been chosen.
        LblHdrMode.Visible = True
        '--------------Block Asp End-----------------
    End Sub

    Private Sub FormStartProgramm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The progress timer starts before the slower version and file work below, so the bar
        ' moves while that work runs.
        Timer1.Enabled = True
        If Not File.Exists(TmpFilePth & "RegBbtk.exe") Then
            '-----Определение локальной версии СЛК-----
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Определяем локальные версии модулей...")
                End Using
            End If
            ' The three procedures fill the local version strings and dates that FormClosed later
            ' compares with the server values.
            VersionProgramm(LclVersSlc, DateUpdSlc)
            VersionPerechen(LclVersFPU, DateUpdFPU)
            VersionUpdatMod(LclVersUpd, DateUpdUpd)
            '------Определение версии на сервере-----
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Определяем наличие и доступность обновлений...")
                End Using
            End If
            ' The server versions are stored in the shared NewVers* strings; FormClosed's literal
            ' check and integer comparisons both read them.
            NewVersionSLC(NewVersSlc)
            NewVersionFPU(NewVersFPU)
            NewVersionUPD(NewVersUpd)
            'SrokDayDif
            If SrokDayDif <= 0 Then
                ' When SrokDayDif is zero or negative, the server list version is replaced with
                ' this fixed value, which then takes part in FormClosed's list comparisons.
                NewVersFPU = "201501"
            End If
            '-----Проверка длительности использования ПО-----
            ProcKeyControl()
        End If
        
        ' The temporary databases are removed at every start, so each session starts without them.
        If File.Exists(PotrbTmpDB) Then
            File.Delete(PotrbTmpDB)
        End If
        If File.Exists(ObsphTmpDB) Then
            File.Delete(ObsphTmpDB)
        End If
        If Not File.Exists(FlPthHisDB) Then
            ' When the history database is missing, it is recreated from the embedded template
            ' resource.
            My.Computer.FileSystem.WriteAllBytes(FlPthHisDB, My.Resources.Resource1.TMPLOBMNHIS, False)
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Файл статистики обменного фонда отсутствует. Выгружаем...")
                End Using
            End If
        Else
            If LogEnabled = True Then
                Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                    logwrite.WriteLine(TimeString & "  Файл статистики обменного фонда присутствует...")
                End Using
            End If
        End If

        '-----Проверка количества лог файлов-----
        If LogEnabled = True Then
            ' slf23.slf is expected to hold a date on its first line; it is read only when logging
            ' is on.
            Dim vReadSetLast As New StreamReader(SetFilePth & "slf23.slf", Encoding.UTF8)
            Dim DateCheck As Date
            Using vReadSetLast
                Try
                    ' An unreadable or unparsable date is treated as "now", so the day count below
                    ' is 0 and no logs are cleaned this run.
                    DateCheck = CDate(vReadSetLast.ReadLine)
                Catch
                    DateCheck = Now
                    ' The reader is closed before the delete so that the file is not held open;
                    ' the file is then recreated with the current time.
                    vReadSetLast.Close()
                    Windows.Forms.Application.DoEvents()
                    File.Delete(SetFilePth & "slf23.slf")
                    Windows.Forms.Application.DoEvents()
                    If Not File.Exists(SetFilePth & "slf23.slf") Then
                        Using swsfl23 As New StreamWriter(SetFilePth & "slf23.slf", True, Encoding.UTF8)
                            swsfl23.WriteLine(Now)
                        End Using
                    End If
                End Try
            End Using
            ' Whole days since the stored date, e.g. a date 9 days ago with LogClrTerm 7 gives 9
            ' and allows cleanup.
            Dim DaysPassed% = DateDiff(DateInterval.Day, DateCheck, Now)
            If DaysPassed >= LogClrTerm Then
                ' Files are deleted only when the count exceeds LogFileMax, and the loop stops
                ' exactly at LogFileMax, e.g. 12 files with a maximum of 10 lose two.
                If Directory.GetFiles(LogingPath).Length > LogFileMax Then
                    Do Until Directory.GetFiles(LogingPath).Length = LogFileMax
                        ' The file removed is whichever one GetFiles lists first; the list is read
                        ' again on every pass.
                        File.Delete(Directory.GetFiles(LogingPath).First())
                    Loop
                End If
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Below 100 the bar simply advances; the last step sets it to exactly 100.
        If vPercent1 < 100 Then
            vPercent1 += 0.5
            ProgressBarLoader.Value = vPercent1
        Else
            ' The first tick at 100 runs the local database error search once, guarded by the
            ' shared StartSearchError flag; the next tick takes the ElseIf branch.
            If vPercent1 > 40 And Not StartSearchError Then
                StartSearchError = True
                ProcLocalDBSearchError()
            ElseIf vPercent1 >= 100 Then
                ' The splash is hidden but not closed, and Timer2 takes over to fade in the main
                ' form.
                Me.Visible = False
                Timer2.Enabled = True
                Timer1.Enabled = False
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Opacity steps by 0.03 per tick; the last step reaches 100, and the following tick runs
        ' the branch below.
        If vPercent2 < 99 Then
            vPercent2 += 3
            FormGeneral.Opacity = vPercent2 / 100
        ElseIf vPercent2 >= 99 Then
            ' Fixed at full opacity, since 100 / 100 is reached only through the last step.
            FormGeneral.Opacity = 1
            '---------------------------Block WorkForm start------------------------------
            Dim vasp$ = ""
            ' Only the first line of slf08.slf is read; the file must exist or StreamReader
            ' throws.
            Using aspreader As New StreamReader(SetFilePth & "slf08.slf", Encoding.UTF8, True)
                vasp = aspreader.ReadLine
                aspreader.Close()
            End Using
            ' The value 7 in slf08.slf opens the preferences form; the file is emptied first, so
            ' it opens only once.
            If vasp = "7" Then
                If LogEnabled = True Then
                    Using logwrite As New StreamWriter(LogFilePth, True, Encoding.UTF8)
                        logwrite.WriteLine(TimeString & "  Запускаем модуль настроек после рестарта программы...")
                    End Using
                End If
                Using aspwrite As New StreamWriter(SetFilePth & "slf08.slf", False, Encoding.UTF8)
                    aspwrite.WriteLine("")
                End Using
                FormPreference.Show()
            End If
            ' An update form opened elsewhere is made fully opaque to match the main form.
            If FormUpdateOpen = True Then FormUpdate.Opacity = 1
            '----------------------------Block WorkForm end-------------------------------
            Timer2.Enabled = False
            ' Closing this form raises FormClosed, where the update and password logic runs.
            Me.Close()
        End If
    End Sub

End Class
