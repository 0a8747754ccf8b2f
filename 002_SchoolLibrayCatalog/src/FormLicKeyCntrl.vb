' Shows the licence status of the key held in vKeyData(24) and lets the user choose what to do
' next. Loading reads the key's registration date, end date and activation count from ProgramReg,
' colours the days left, and disables re-activation for an unknown key or one used 30 times.
' Showing the form checks ServerOk and can switch the main form to a restricted offline mode. Each
' action button sets NewKeyActivate and closes the form. Closing then either re-enables
' FormGeneral or closes it, depending on DisCredit.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Threading


Public Class FormLicKeyCntrl

    Private Sub BttESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttESC.Click
        Close()
    End Sub

    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        ' Both close buttons run the same path, so any change to BttESC_Click applies to this
        ' button too.
        BttESC.PerformClick()
    End Sub

    Private Sub FormLicKeyCntrl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Visible = False
        FormLicKeyCntrlOpen = True
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(TimeString + "  FormLicKeyCntrl unLoad - Ok.")
            End Using
        End If
        ' DisCredit decides whether dismissing this form ends the program. The offline-mode answer
        ' in the Shown handler clears it, so the main window is kept.
        If DisCredit = True Then
            FormGeneral.Close()
        Else
            FormGeneral.Enabled = True
        End If
    End Sub

    Dim DT_Data As DataTable

    Private Sub FormLicKeyCntrl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Appends the first 10 characters of the key id to the caption, so "ABCDEFGHIJKLMNOP"
        ' shows as "(# ABCDEFGHIJ)".
        LblNameForm.Text = _
            LblNameForm.Text + "    (# " + Strings.Left(vKeyData(24), 10) + ")"
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(TimeString + "  Проверяем файл лицензионного ключа на пригодность к повторной активации...")
            End Using
        End If

        Dim TempQuery As String = _
        "SELECT `ProgramReg`.`datereg`,`ProgramReg`.`dateend`,`ProgramReg`.`regklv` FROM `ProgramReg`" + _
        " WHERE `ProgramReg`.`keyid`=@keyid"
        ' Runs on the shared JobConStr connection. The catch block closes it if it is left open
        ' after a failure.
        Dim JobCmd As MySqlCommand = New MySqlCommand(TempQuery, JobConStr)
        JobCmd.Parameters.AddWithValue("@keyid", vKeyData(24))
        Dim JobAdapter As MySqlDataAdapter = New MySqlDataAdapter(JobCmd)
        DT_Data = New DataTable
        Try
            JobAdapter.Fill(DT_Data)
            ' An unknown key leaves the date label unfilled and only disables re-activation.
            ' Replacing or buying a key stays available.
            If DT_Data.Rows.Count = 0 Then
                MsgBox("Не обнаружено ни одной копии программы сгенерированной с данным ключом идентификации." + ControlChars.NewLine + _
                       "Укажите действующий ключ активации программы...", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                BttKeyActivate.Enabled = False
                Exit Sub
            End If
            ''''''''''''''''''''''''

            LblTimeInfo.Text = _
                "Дата первой активации данного ключа:                               " & _
                DT_Data(0)(0) & ControlChars.NewLine & _
                "Дата окончания лицензионного периода данного ключа: " & DT_Data(0)(1) & ControlChars.NewLine
            ' DateDiff counts day boundaries from now to the end date. With 0 or fewer the period
            ' is over. The >= 30 test comes first, so exactly 30 shows green, while 10 days falls
            ' to the last branch and shows red.
            If DateDiff(DateInterval.Day, Now, CDate(DT_Data(0)(1))) <= 0 Then
                LblTimeInfo.Text += ControlChars.NewLine + "Лицензионный период ключевого файла завершен..."
                LblTimeInfo.ForeColor = Color.DarkRed
            ElseIf DateDiff(DateInterval.Day, Now, CDate(DT_Data(0)(1))) >= 30 Then
                LblTimeInfo.Text += ControlChars.NewLine + "Осталось " + CStr(DateDiff(DateInterval.Day, Now, CDate(DT_Data(0)(1)))) + " дней лицензионного периода"
                LblTimeInfo.ForeColor = Color.DarkGreen
            ElseIf DateDiff(DateInterval.Day, Now, CDate(DT_Data(0)(1))) <= 30 Then
                LblTimeInfo.Text += ControlChars.NewLine + "Осталось " + CStr(DateDiff(DateInterval.Day, Now, CDate(DT_Data(0)(1)))) + " дней лицензионного периода"
                LblTimeInfo.ForeColor = Color.DarkRed
            End If
            ' The caption shows activations left as 30 minus regklv, so 27 gives "(3)". From 30
            ' upward the button is disabled, but the caption still shows the subtraction, for
            ' example "(-2)".
            BttKeyActivate.Text += " (" + (30 - DT_Data(0)(2)).ToString() + ")"
            If DT_Data(0)(2) >= 30 Then
                BttKeyActivate.Enabled = False
            End If
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then
                JobConStr.Close()
            End If
            ' The dialog shows the first 200 characters of the exception and the log keeps 250, so
            ' long stack traces are cut.
            MsgBox("Сбой при попытке получить данные с сервера." + ControlChars.NewLine + ControlChars.NewLine + Strings.Left(ex.ToString, 200), MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            If LogEnabled = True Then
                Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    TempWriter.WriteLine(TimeString + "  Сбой при попытке получить данные с сервера..." + ControlChars.NewLine + _
                                         Strings.Left(ex.ToString, 250))
                End Using
            End If
        End Try
    End Sub

    Private Sub FormLicKeyCntrl_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FormLicKeyCntrlOpen = True
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(ControlChars.NewLine + TimeString + "  FormLicKeyCntrl Load - Ok.")
            End Using
        End If

        ' Runs only when the server is unreachable. Answering No leaves the form open with the
        ' values set during Load.
        If ServerOk = False Then
            Dim TempVariable = MsgBox("Программа не подключена к коллективному серверу." + ControlChars.NewLine + "Это может вызывать серьезные сбои в работе программы." + ControlChars.NewLine + ControlChars.NewLine + _
                                          "Запустить программу в режиме ограниченного использования до восстановления связи?", _
                                          MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, _
                                          "Школьная БИБЛИОТЕКА")
            If TempVariable = MsgBoxResult.Yes Then
                DisCredit = False
                ' PerformClick does nothing on a disabled menu item, so the disconnect handler
                ' only runs when the main form still offers it.
                If FormGeneral.mnuSrvDisConct.Enabled = True Then
                    FormGeneral.mnuSrvDisConct.PerformClick()
                End If
                FormGeneral.mnuObmenClosePublic.Enabled = False
                FormGeneral.mnuOrderSrvClose.Enabled = False
                FormGeneral.mnuDowloadCovers.Enabled = False
                FormGeneral.mnuConnctLanBD.Enabled = False
                FormGeneral.mnuReqAddInFPU.Enabled = False
                FormGeneral.mnuObmenOutSrv.Enabled = False
                FormGeneral.mnuSeeServFile.Enabled = False
                FormGeneral.mnuObmenInSrv.Enabled = False
                FormGeneral.mnuUpdate.Enabled = False
                FormGeneral.mnuObmen.Enabled = False
                FormGeneral.mnuChat.Enabled = False
                ' Closing here reaches FormClosed with DisCredit already False, so FormGeneral is
                ' re-enabled with its network menus turned off.
                Close()
            End If
        End If
    End Sub

    Private Sub BttKeyActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKeyActivate.Click
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(TimeString + "  Выбрана повторная активация программы присутствующим ключом.")
            End Using
        End If
        ' The hidden marker file is written only if it does not already exist. It contains its own
        ' name without braces and is hidden right after the writer is disposed.
        If File.Exists(TmpFilePth + "{54af430d09c509c0a0cf0b3d30ead7}") = False Then
            Using SaveWriter As StreamWriter = New StreamWriter(TmpFilePth + "{54af430d09c509c0a0cf0b3d30ead7}", False, System.Text.Encoding.UTF8)
                SaveWriter.WriteLine("54af430d09c509c0a0cf0b3d30ead7")
            End Using
            File.SetAttributes(TmpFilePth + "{54af430d09c509c0a0cf0b3d30ead7}", FileAttributes.Hidden)
        End If
        ' Overwrites any earlier RegBbtk.exe in TmpFilePth with the embedded resource on every
        ' click.
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "RegBbtk.exe", My.Resources.Resource1.RegBbtk, False)
        ' Pending UI messages are processed before and after a half-second pause, then the form
        ' closes.
        Application.DoEvents()
        Thread.Sleep(500)
        Application.DoEvents()
        ' Sets the shared NewKeyActivate flag, which this form itself never reads.
        NewKeyActivate = True
        Close()
    End Sub

    Private Sub BttKeySelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKeySelect.Click
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(TimeString + "  Выбрана замена лицензионного ключа.")
            End Using
        End If
        ' Uses a different marker name from re-activation, so the two choices leave distinct files
        ' in TmpFilePth.
        If File.Exists(TmpFilePth + "{9c0a0cf0b354af430d09c50d30ead7}") = False Then
            Using SaveWriter As StreamWriter = New StreamWriter(TmpFilePth + "{9c0a0cf0b354af430d09c50d30ead7}", False, System.Text.Encoding.UTF8)
                SaveWriter.WriteLine("9c0a0cf0b354af430d09c50d30ead7")
            End Using
            File.SetAttributes(TmpFilePth + "{9c0a0cf0b354af430d09c50d30ead7}", FileAttributes.Hidden)
        End If
        ' Key replacement extracts four MySql library files next to RegBbtk.exe, which
        ' re-activation does not do. Each one is overwritten on every click.
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "MySql.Data.dll", My.Resources.Resource1.MySql_Data_dll, False)
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "MySql.Data.xml", My.Resources.Resource1.MySql_Data_xml, False)
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "MySql.Web.dll", My.Resources.Resource1.MySql_Web_dll, False)
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "MySql.Web.xml", My.Resources.Resource1.MySql_Web_xml, False)
        My.Computer.FileSystem.WriteAllBytes(TmpFilePth + "RegBbtk.exe", My.Resources.Resource1.RegBbtk, False)
        Application.DoEvents()
        Thread.Sleep(500)
        Application.DoEvents()
        NewKeyActivate = True
        Close()
    End Sub

    Private Sub BttBuyKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttBuyKey.Click
        If LogEnabled = True Then
            Using TempWriter As StreamWriter = New StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                TempWriter.WriteLine(ControlChars.NewLine + TimeString + "  Выбрано приобретение нового лицензионного ключа.")
            End Using
        End If
        ' Opens the purchase page on the host in IpAdrSite through the system's default handler.
        ' NewKeyActivate is cleared, so this choice is kept apart from the two extraction paths.
        Process.Start("http://" + IpAdrSite + "/kupit")
        NewKeyActivate = False
        Close()
    End Sub

End Class
