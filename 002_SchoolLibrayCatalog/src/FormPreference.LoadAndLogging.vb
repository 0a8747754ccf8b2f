' Fills the preferences form when it loads, drawing on shared setting variables, the files
' slf02.slf and slf37.slf, and the first row of the InfoOU table. It then reacts to the logging,
' log-cleanup, log-count, server-connection and PIN option controls. Load runs top to bottom, and
' assigning Checked raises CheckedChanged whenever the value changes, so early assignments can
' fire the handlers below and later lines can overwrite their side effects. Handlers append a log
' line to LogFilePth only when LogEnabled and FormPreferenceOpen are both True, while Load and the
' switch-off message test LogEnabled alone. Four handlers move the shared counter SetDfltVal by
' one while FormPreferenceOpen is True, and each of them, like Load, sets BttSetDefault.Enabled to
' whether that counter is non-zero.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.FileIO.FileSystem
Partial Public Class FormPreference
    Inherits Form

    Private Sub FormPreference_load(ByVal sender As Object, e As EventArgs) Handles MyBase.Load

        If LogEnabled = True Then
            ' Opens the log in append mode as UTF-8 and disposes the writer straight away, which
            ' flushes the line before the next step; the leading vbCrLf leaves a blank line before
            ' each load's first entry.
            Using LogFileWrite_FPLoad As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWrite_FPLoad.WriteLine(vbCrLf & TimeString & "  FormPreference start loading...")
            End Using
        End If

        BttDefltAccept = False
        SetDfltValOld = SetDfltVal

        ' When this assignment changes the box, ChkBoxLogOnOff_CheckedChanged runs. On switch-on
        ' it ticks ChkBoxLogDirClear and ChkBoxMaxFileDir, whose handlers preselect RBttLogClrWeek
        ' and RBttLogMax50, so the stored terms below must be applied after this line to win.
        ChkBoxLogOnOff.Checked = LogEnabled
        ' LogClrTerm is a day count: 1, 7 and 30 select the matching radio, any other non-zero
        ' value only ticks the check box, and 0 unticks it. For example, LogClrTerm = 7 ticks
        ' ChkBoxLogDirClear and RBttLogClrWeek.
        If LogClrTerm <> 0 Then
            ChkBoxLogDirClear.Checked = True
            If LogClrTerm = 1 Then
                RBttLogClrDay.Checked = True
            End If
            If LogClrTerm = 7 Then
                RBttLogClrWeek.Checked = True
            End If
            If LogClrTerm = 30 Then
                RBttLogClrMoon.Checked = True
            End If
        Else
            ChkBoxLogDirClear.Checked = False
        End If

        ' LogFileMax follows the same scheme, with 3, 5, 10, 50 and 100 as the recognised limits
        ' and 0 meaning the box is unticked; a value such as 20 ticks ChkBoxMaxFileDir, but this
        ' block picks none of the five radios.
        If LogFileMax <> 0 Then
            ChkBoxMaxFileDir.Checked = True
            If LogFileMax = 3 Then
                RBttLogMax03.Checked = True
            End If
            If LogFileMax = 5 Then
                RBttLogMax05.Checked = True
            End If
            If LogFileMax = 10 Then
                RBttLogMax10.Checked = True
            End If
            If LogFileMax = 50 Then
                RBttLogMax50.Checked = True
            End If
            If LogFileMax = 100 Then
                RBttLogMax100.Checked = True
            End If
        Else
            ChkBoxMaxFileDir.Checked = False
        End If

        If AutoUpdate = True Then
            RdBttAutoUpdateON.Checked = True
        Else
            RdBttAutoUpdateOFF.Checked = True
        End If

        If SrvConnect = True Then
            RBttSrvCnctYes.Checked = True
        Else
            RBttSrvCnctNo.Checked = True
        End If

        ' Only four combinations of ModeAccess, DtbEditAll and DtbsSeeAll are handled, and any
        ' other combination leaves the access radios and TextBoxPIN untouched. The last three
        ' branches read the first line of slf02.slf into UserPinVal, and StreamReader throws
        ' FileNotFoundException if that file is absent.
        If ModeAccess = False And DtbEditAll = True And DtbsSeeAll = True Then
            ' RBttPinUseNo's handler already forces ChkBoxDtbEditAll on and enabled; the next two
            ' lines repeat this so the state also holds when the radio was checked before and no
            ' event fired.
            RBttPinUseNo.Checked = True
            ChkBoxDtbEditAll.Checked = True
            ChkBoxDtbEditAll.Enabled = True
        ElseIf ModeAccess = True And DtbEditAll = True And DtbsSeeAll = True Then
            RBttModeAccess.Checked = True
            ' Checking RBttModeAccess can uncheck RBttPinUseNo, whose handler then enables and
            ' focuses TextBoxPIN; the PIN text is filled only after that has happened.
            Using UsPinF02Read As New StreamReader(SetFilePth & "slf02.slf", System.Text.Encoding.UTF8)
                UserPinVal = UsPinF02Read.ReadLine
                UsPinF02Read.Close()
            End Using
            TextBoxPIN.Text = UserPinVal
        ElseIf ModeAccess = False And DtbEditAll = False And DtbsSeeAll = True Then
            ' RBttPinUseNo's handler ticks ChkBoxDtbEditAll and empties TextBoxPIN, so the untick
            ' and the PIN reload must come after this assignment or the handler would undo them.
            RBttPinUseNo.Checked = True
            Application.DoEvents()
            ChkBoxDtbEditAll.Checked = False
            Using UsPinF02Read As New StreamReader(SetFilePth & "slf02.slf", System.Text.Encoding.UTF8)
                UserPinVal = UsPinF02Read.ReadLine
                UsPinF02Read.Close()
            End Using
            TextBoxPIN.Text = UserPinVal
        ElseIf ModeAccess = False And DtbEditAll = False And DtbsSeeAll = False Then
            RBttPinUseYes.Checked = True
            Using UsPinF02Read As New StreamReader(SetFilePth & "slf02.slf", System.Text.Encoding.UTF8)
                UserPinVal = UsPinF02Read.ReadLine
                UsPinF02Read.Close()
            End Using
            TextBoxPIN.Text = UserPinVal
        End If

        If SetEditAll = True Then
            RBttPrefEditAll.Checked = True
        Else
            RBttPrefEditIm.Checked = True
        End If

        ' Today's date is appended to the label's existing text; modes 21 and 22 then replace the
        ' whole text with the start date from RmnDlgDate.
        LblReminderDate.Text = LblReminderDate.Text & Today
        ' RmnDlgMode packs the reminder choice into one number: 0 is off, 11 is at program start,
        ' 21 and 22 are from a date with RBttOneWeekly or RBttOneMoon, and 31 to 36 pick the day
        ' radios in order PN, VT, SR, Ch, PT, SB, so 33 selects RBttWeklyDaySR. Any other value
        ' ticks nothing.
        If RmnDlgMode = 0 Then
            ChkBoxReminderOff.Checked = True
        ElseIf RmnDlgMode = 11 Then
            ChkBoxReminderStartProg.Checked = True
        ElseIf RmnDlgMode = 21 Then
            ChkBoxReminderDate.Checked = True
            RBttOneWeekly.Checked = True
            LblReminderDate.Text = "начиная с " & RmnDlgDate
        ElseIf RmnDlgMode = 22 Then
            ChkBoxReminderDate.Checked = True
            RBttOneMoon.Checked = True
            LblReminderDate.Text = "начиная с " & RmnDlgDate
        ElseIf RmnDlgMode = 31 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDayPN.Checked = True
        ElseIf RmnDlgMode = 32 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDayVT.Checked = True
        ElseIf RmnDlgMode = 33 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDaySR.Checked = True
        ElseIf RmnDlgMode = 34 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDayCh.Checked = True
        ElseIf RmnDlgMode = 35 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDayPT.Checked = True
        ElseIf RmnDlgMode = 36 Then
            ChkBoxReminderWeekly.Checked = True
            RBttWeklyDaySB.Checked = True
        End If

        ' A missing file is created with four default names, one per line, and the text boxes
        ' show those defaults.
        If Not File.Exists(SetFilePth & "slf37.slf") Then
            Hrnl01Name = "Корп1"
            Hrnl02Name = "Корп2"
            Hrnl03Name = "Корп3"
            Hrnl04Name = "Корп4"
            TxBoxKorpKlv01.Text = Hrnl01Name
            TxBoxKorpKlv02.Text = Hrnl02Name
            TxBoxKorpKlv03.Text = Hrnl03Name
            TxBoxKorpKlv04.Text = Hrnl04Name
            ' False overwrites rather than appends, and writing one name per line lets the reader
            ' branch take one name per ReadLine on the next load.
            Using UsInfoF37Write As New StreamWriter(SetFilePth & "slf37.slf", False, System.Text.Encoding.UTF8)
                UsInfoF37Write.WriteLine("Корп1")
                UsInfoF37Write.WriteLine("Корп2")
                UsInfoF37Write.WriteLine("Корп3")
                UsInfoF37Write.WriteLine("Корп4")
                UsInfoF37Write.Close()
            End Using
        Else
            ' True lets the reader detect the encoding from a byte order mark. ReadLine returns
            ' Nothing past the end, so a file with fewer than four lines leaves the later boxes
            ' empty; Hrnl01Name to Hrnl04Name are not assigned on this path.
            Using UsInfoF37Read As New StreamReader(SetFilePth & "slf37.slf", System.Text.Encoding.UTF8, True)
                TxBoxKorpKlv01.Text = UsInfoF37Read.ReadLine
                TxBoxKorpKlv02.Text = UsInfoF37Read.ReadLine
                TxBoxKorpKlv03.Text = UsInfoF37Read.ReadLine
                TxBoxKorpKlv04.Text = UsInfoF37Read.ReadLine
                UsInfoF37Read.Close()
            End Using
        End If
        ' Only values 1 to 4 pick a radio; any other KorpsKolvo leaves all four as designed.
        If KorpsKolvo = 1 Then
            RBttKrpsKlv01.Checked = True
        ElseIf KorpsKolvo = 2 Then
            RBttKrpsKlv02.Checked = True
        ElseIf KorpsKolvo = 3 Then
            RBttKrpsKlv03.Checked = True
        ElseIf KorpsKolvo = 4 Then
            RBttKrpsKlv04.Checked = True
        End If

        ' MyNotesTim, MsgProgTim and MsgCityTim share one pattern: 0 unticks the check box, a
        ' recognised value (1, 3 or 5 here; 3, 5 or 10 for the two message timers) ticks the box
        ' and its radio, and any other value changes nothing.
        If MyNotesTim = 0 Then
            ChkBoxTimNoteAlarm.Checked = False
        ElseIf MyNotesTim = 1 Then
            ChkBoxTimNoteAlarm.Checked = True
            RBttTimNoteAlarm1.Checked = True
        ElseIf MyNotesTim = 3 Then
            ChkBoxTimNoteAlarm.Checked = True
            RBttTimNoteAlarm3.Checked = True
        ElseIf MyNotesTim = 5 Then
            ChkBoxTimNoteAlarm.Checked = True
            RBttTimNoteAlarm5.Checked = True
        End If
        ChkBoxTimNoteAlarmOld.Checked = MyNotesOld

        If MsgProgTim = 0 Then
            ChkBoxMsgPrgrm.Checked = False
        ElseIf MsgProgTim = 3 Then
            ChkBoxMsgPrgrm.Checked = True
            RBttMsgPrgrm3.Checked = True
        ElseIf MsgProgTim = 5 Then
            ChkBoxMsgPrgrm.Checked = True
            RBttMsgPrgrm5.Checked = True
        ElseIf MsgProgTim = 10 Then
            ChkBoxMsgPrgrm.Checked = True
            RBttMsgPrgrm10.Checked = True
        End If

        If MsgCityTim = 0 Then
            ChkBoxMsgCity.Checked = False
        ElseIf MsgCityTim = 3 Then
            ChkBoxMsgCity.Checked = True
            RBttMsgCity3.Checked = True
        ElseIf MsgCityTim = 5 Then
            ChkBoxMsgCity.Checked = True
            RBttMsgCity5.Checked = True
        ElseIf MsgCityTim = 10 Then
            ChkBoxMsgCity.Checked = True
            RBttMsgCity10.Checked = True
        End If

        If LitersLine = True Then
            RBttLiteryLine.Checked = True
        Else
            RBttLiteryNoLine.Checked = True
        End If

        ' Fill opens the connection if it is closed and returns it to its earlier state; the whole
        ' table is read but only the first row is used, so an empty InfoOU makes Rows(0) throw.
        Dim dataSet_QueryFPLoad As New DataTable()
        Dim sqlCommand_QueryFPLoad = New OleDb.OleDbCommand("SELECT * FROM [InfoOU]", LclConStr)
        Dim adapter_QueryFPLoad As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sqlCommand_QueryFPLoad)
        adapter_QueryFPLoad.Fill(dataSet_QueryFPLoad)

        ' The full name comes from vKeyData(1), while the other boxes take columns 1 to 10 by
        ' position, so InfoOU's column order must match this list. A DBNull cell cannot convert to
        ' String and raises InvalidCastException.
        TxBoxFullNameOU.Text = vKeyData(1)
        TxBoxShortNameOU.Text = dataSet_QueryFPLoad.Rows(0).Item(1)
        TxBoxPhoneSecretar.Text = dataSet_QueryFPLoad.Rows(0).Item(2)
        TxBoxEmailOU.Text = dataSet_QueryFPLoad.Rows(0).Item(3)
        TxBoxSiteOU.Text = dataSet_QueryFPLoad.Rows(0).Item(4)
        TxBoxBossFIO.Text = dataSet_QueryFPLoad.Rows(0).Item(5)
        TxBoxBossDolgnost.Text = dataSet_QueryFPLoad.Rows(0).Item(6)
        TxBoxBossKontakty.Text = dataSet_QueryFPLoad.Rows(0).Item(7)
        TxBoxBiblioZavFIO.Text = dataSet_QueryFPLoad.Rows(0).Item(8)
        TxBoxBiblioZavEmail.Text = dataSet_QueryFPLoad.Rows(0).Item(9)
        TxBoxBiblioZavPhone.Text = dataSet_QueryFPLoad.Rows(0).Item(10)

        ' Boxes whose text exactly equals the literal «Нет данных» are drawn dark grey; a value
        ' with extra spaces keeps the normal colour.
        If TxBoxShortNameOU.Text = "Нет данных" Then TxBoxShortNameOU.ForeColor = Color.DarkGray
        If TxBoxPhoneSecretar.Text = "Нет данных" Then TxBoxPhoneSecretar.ForeColor = Color.DarkGray
        If TxBoxEmailOU.Text = "Нет данных" Then TxBoxEmailOU.ForeColor = Color.DarkGray
        If TxBoxSiteOU.Text = "Нет данных" Then TxBoxSiteOU.ForeColor = Color.DarkGray
        If TxBoxBossFIO.Text = "Нет данных" Then TxBoxBossFIO.ForeColor = Color.DarkGray
        If TxBoxBossDolgnost.Text = "Нет данных" Then TxBoxBossDolgnost.ForeColor = Color.DarkGray
        If TxBoxBossKontakty.Text = "Нет данных" Then TxBoxBossKontakty.ForeColor = Color.DarkGray
        If TxBoxBiblioZavFIO.Text = "Нет данных" Then TxBoxBiblioZavFIO.ForeColor = Color.DarkGray
        If TxBoxBiblioZavEmail.Text = "Нет данных" Then TxBoxBiblioZavEmail.ForeColor = Color.DarkGray
        If TxBoxBiblioZavPhone.Text = "Нет данных" Then TxBoxBiblioZavPhone.ForeColor = Color.DarkGray

        ' Sets the button from the counter as it stands after Load's own assignments; those
        ' assignments move SetDfltVal only if FormPreferenceOpen was already True during load.
        If SetDfltVal <> 0 Then
            BttSetDefault.Enabled = True
        Else
            BttSetDefault.Enabled = False
        End If

        If LogEnabled = True Then
            Using LogFileWrite_FPLoad As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                LogFileWrite_FPLoad.WriteLine(TimeString & "  FormPreference Load - Ok.")
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Keeps LogEnabled in step with the box. Switching on ticks and enables both sub-options,
    ''' whose handlers preselect weekly cleanup and a 50-file limit; switching off unticks and
    ''' disables them, which clears their radios.
    ''' </summary>
    Private Sub ChkBoxLogOnOff_CheckedChanged(ByVal sender As Object, e As EventArgs) Handles ChkBoxLogOnOff.CheckedChanged
        If ChkBoxLogOnOff.Checked Then
            ChkBoxLogDirClear.Enabled = True
            ChkBoxLogDirClear.Checked = True
            ChkBoxMaxFileDir.Enabled = True
            ChkBoxMaxFileDir.Checked = True

            ' LogEnabled is set before the write so the switch-on message is itself logged.
            LogEnabled = True
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Ведение лога включено.")
                End Using
            End If
        Else
            ChkBoxLogDirClear.Checked = False
            ChkBoxLogDirClear.Enabled = False
            ChkBoxMaxFileDir.Checked = False
            ChkBoxMaxFileDir.Enabled = False

            ' The switch-off message is written while LogEnabled is still True and regardless of
            ' FormPreferenceOpen; the flag is cleared only afterwards.
            If LogEnabled = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Ведение лога отключено.")
                End Using
            End If
            LogEnabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking preselects RBttLogClrWeek, whose handler lowers SetDfltVal while the form is open.
    ''' Unticking clears all three radios, so if weekly was selected its handler raises the counter
    ''' again.
    ''' </summary>
    Private Sub ChkBoxLogDirClear_CheckedChanged(ByVal sender As Object, e As EventArgs) Handles ChkBoxLogDirClear.CheckedChanged
        If ChkBoxLogDirClear.Checked Then
            GrBoxDirClear.Enabled = True
            RBttLogClrWeek.Checked = True
        Else
            GrBoxDirClear.Enabled = False
            RBttLogClrDay.Checked = False
            RBttLogClrWeek.Checked = False
            RBttLogClrMoon.Checked = False

            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Очистка директории с логами программы отключена.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' The daily and monthly choices only log. The counter moves through RBttLogClrWeek's unchecked
    ''' branch when either of them replaces the weekly choice.
    ''' </summary>
    Private Sub RBttLogClrMoon_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogClrMoon.CheckedChanged
        If RBttLogClrMoon.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Выбрана очистка директории с логами программы один раз в месяц.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' A counted option: becoming checked lowers SetDfltVal by one and becoming unchecked raises
    ''' it, in both cases only while FormPreferenceOpen is True. For example, with SetDfltVal = 1,
    ''' switching from daily to weekly gives 0 and disables BttSetDefault, and switching back gives
    ''' 1 and enables it.
    ''' </summary>
    Private Sub RBttLogClrWeek_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogClrWeek.CheckedChanged
        If RBttLogClrWeek.Checked = True Then
            If FormPreferenceOpen = True Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Выбрана очистка директории с логами программы один раз в неделю.")
                End Using
            End If
        Else
            If FormPreferenceOpen = True Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub

    Private Sub RBttLogClrDay_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogClrDay.CheckedChanged
        If RBttLogClrDay.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Выбрана очистка директории с логами программы один раз в день.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the cleanup box, with RBttLogMax50 as the preselected and counted choice;
    ''' unticking writes the unlimited-count message.
    ''' </summary>
    Private Sub ChkBoxMaxFileDir_CheckedChanged(ByVal sender As Object, e As EventArgs) Handles ChkBoxMaxFileDir.CheckedChanged
        If ChkBoxMaxFileDir.Checked Then
            GrBoxMaxFileDir.Enabled = True
            RBttLogMax50.Checked = True
        Else
            GrBoxMaxFileDir.Enabled = False
            RBttLogMax03.Checked = False
            RBttLogMax05.Checked = False
            RBttLogMax10.Checked = False
            RBttLogMax50.Checked = False
            RBttLogMax100.Checked = False

            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: не ограничено.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' The 3, 5, 10 and 100 limits only write a log line; SetDfltVal changes through RBttLogMax50's
    ''' handler when one of them replaces it.
    ''' </summary>
    Private Sub RBttLogMax03_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogMax03.CheckedChanged
        If RBttLogMax03.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: 03.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttLogMax05_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogMax05.CheckedChanged
        If RBttLogMax05.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: 05.")
                End Using
            End If
        End If
    End Sub
    Private Sub RBttLogMax10_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogMax10.CheckedChanged
        If RBttLogMax10.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: 10.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Bound to RBttLogMax50 by its Handles clause; the counter logic mirrors RBttLogClrWeek,
    ''' lowering SetDfltVal when checked and raising it when unchecked.
    ''' </summary>
    Private Sub RBttLog50_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogMax50.CheckedChanged
        If RBttLogMax50.Checked = True Then
            If FormPreferenceOpen = True Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: 50.")
                End Using
            End If
        Else
            If FormPreferenceOpen = True Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
        End If
    End Sub
    Private Sub RBttLogMax100_CheckedChanged(sender As Object, e As EventArgs) Handles RBttLogMax100.CheckedChanged
        If RBttLogMax100.Checked = True Then
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Максимальное количество хранимых лог-файлов в папке: 100.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other counted options, becoming checked raises SetDfltVal and becoming unchecked
    ''' lowers it. PrepareConnect runs on every check, including one made by Load at startup, and
    ''' InfoOu is tested after it.
    ''' </summary>
    Private Sub RBttSrvCnctYes_CheckedChanged(sender As Object, e As EventArgs) Handles RBttSrvCnctYes.CheckedChanged
        If RBttSrvCnctYes.Checked = True Then
            PrepareConnect()
            Application.DoEvents()
            If FormPreferenceOpen = True Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            ' When InfoOu is False the choice is reverted. If the two buttons are grouped,
            ' checking RBttSrvCnctNo unchecks this one and re-enters the Else branch, which lowers
            ' the counter back and logs manual connection, so with the form open the net change is
            ' zero.
            If InfoOu = False Then
                FormGeneral.LblStatusProg.Text = "Указаны не полные сведения об учреждении на вкладке настроек «Общие сведения»."
                RBttSrvCnctNo.Checked = True
            Else
                If LogEnabled = True And FormPreferenceOpen = True Then
                    Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                        FpLogWrte.WriteLine(TimeString & "  Выбрано автоматическое подключение к коллективному серверу при запуске программы.")
                    End Using
                End If
            End If
        Else
            If FormPreferenceOpen = True Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Выбрано ручное подключение к коллективному серверу.")
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checked lowers SetDfltVal and unchecked raises it, as with RBttLogClrWeek. Checking forces
    ''' ChkBoxDtbEditAll on and enabled and shuts off PIN entry; unchecking forces the edit box off
    ''' and disabled and opens the PIN box.
    ''' </summary>
    Private Sub RBttPinUseNo_CheckedChanged(ByVal sender As Object, e As EventArgs) Handles RBttPinUseNo.CheckedChanged
        If RBttPinUseNo.Checked = True Then
            ChkBoxDtbEditAll.Checked = True
            Application.DoEvents()
            ChkBoxDtbEditAll.Enabled = True
            If FormPreferenceOpen = True Then SetDfltVal -= 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            TextBoxPIN.Enabled = False
            ' The PIN text is cleared here, which is why Load refills TextBoxPIN only after
            ' checking this radio.
            TextBoxPIN.Text = ""
            TextBoxPIN.BackColor = Color.White
            RBttUserPinShow.Enabled = False
            If LogEnabled = True And FormPreferenceOpen = True Then
                Using FpLogWrte As New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    FpLogWrte.WriteLine(TimeString & "  Просматривать содержимое базы данных могут все пользователи.")
                End Using
            End If
        Else
            ChkBoxDtbEditAll.Checked = False
            Application.DoEvents()
            ChkBoxDtbEditAll.Enabled = False
            If FormPreferenceOpen = True Then SetDfltVal += 1
            If SetDfltVal = 0 Then
                BttSetDefault.Enabled = False
            Else
                BttSetDefault.Enabled = True
            End If
            ' TextBoxPIN gets focus so the PIN can be typed at once. Its text is left as it is, so
            ' a PIN loaded by Load stays visible.
            TextBoxPIN.Enabled = True
            TextBoxPIN.Focus()
            RBttUserPinShow.Enabled = True
        End If
    End Sub

End Class
