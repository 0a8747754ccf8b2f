''' <summary>
''' Shows the program's license key details and warns when its term is near its end or has run out.
''' On load it reads fields from the shared vKeyData array and the SrokDayDif day count and fills
''' the text boxes. When 1 to 14 days remain, or none do, it opens the warning panel and locks the
''' close buttons until the panel is dismissed. The key-info button reuses the same panel to show
''' renewal steps with two links, which open web pages only when IntConnct is set. When LogEnabled
''' is set, load and close append lines to LogFilePth, and closing clears the shared
''' OpenFormClickMnu flag.
''' </summary>
Public Class FormLicenziya

    Private Sub FormLicenziya_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Resets the shared flag that, when False at load, makes the form call StatusLicKey before
        ' it reads vKeyData.
        OpenFormClickMnu = False

        If LogEnabled = True Then
            ' Each log write opens the file for appending as UTF-8, and the Using block closes it
            ' at once, so no handle stays open between writes.
            Using REPORTL = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                REPORTL.WriteLine(TimeString & Chr(32) & Chr(32) & "FormLicenziya unLoad - Ok.")

            End Using

        End If
        Me.Dispose()
        GC.Collect()
    End Sub

    Private Sub FormLicenziya_Load(sender As Object, e As EventArgs) Handles Me.Load

        If LogEnabled = True Then

            Using REPORTL = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                ' The leading newline puts a blank line before each load entry, which separates
                ' one opening of the form from the last in the log.
                REPORTL.WriteLine(vbNewLine & TimeString & Chr(32) & Chr(32) & "FormLicenziya Load - Ok.")

            End Using

        End If

        ' When OpenFormClickMnu is True, StatusLicKey is skipped and the vKeyData and SrokDayDif
        ' values already held are shown as they stand.
        If Not OpenFormClickMnu Then
            StatusLicKey()
        End If


        TxBoxNameOU.Text = vKeyData(1)
        TxBoxDateCreate.Text = vKeyData(3)

        Dim SrokName As String = ""

        ' Picks the word that follows the period value. Example: vKeyData(5) = "3" gives " года",
        ' so the box reads DateKeyReg & "/ 3 года". Any value not listed leaves SrokName empty and
        ' shows only the raw value.
        Select Case vKeyData(5)
            Case "1"  ' 1 год
                SrokName = " год"
            Case "2", "3" ' 3 года
                SrokName = " года"
            Case "Бессрочно"
                SrokName = "БЕССРОЧНО"
            Case Else

        End Select

        TxBoxLicPeriod.Text = DateKeyReg & "/ " & vKeyData(5) & SrokName

        TxBoxSrv.Text = vKeyData(27)
        LblSrokDayDiff.Text = SrokDayDif.ToString

        ' Zero or less fails the second test and goes to the expired branch below, so at most one
        ' branch runs. Example: SrokDayDif = 10 runs this block, and 0 skips it.
        If SrokDayDif < 15 And SrokDayDif > 0 Then
            PanWarningSrok1.Visible = True
            PanWarningSrok1.Enabled = True
            ' All three buttons stay disabled while the panel is up, so the form can be closed
            ' only after BttCloseMsgWarning enables them again.
            BttClose.Enabled = False
            BttESC.Enabled = False
            BttLicKeyInfo.Enabled = False

            If LogEnabled = True Then

                Using REPORTL = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    REPORTL.WriteLine(TimeString & Chr(32) & Chr(32) & "Срок использования лицензионного ключа приближается к завершению.")

                End Using

            End If
            LblWarningMsg.Text = "Срок использования Вашего лицензионного ключа приближается к завершению." & vbNewLine & vbNewLine & "После окончания лицензионного периода" & vbNewLine & "программа «Школьная БИБЛИОТЕКА (учебники)»" & vbNewLine & "НЕ СМОЖЕТ принимать обновления ядра и федерального перечня учебников. " & vbNewLine & "Сетевая часть функционала будут отключена." & vbNewLine & vbNewLine & "Обратитесь к Разработчику за продлением лицензии."


        End If

        If SrokDayDif <= 0 Then

            LblSrokInfo.Visible = False
            LblSrokDayDiff.Visible = False
            LblLicKeyActual.Text = "Срок лицензии истёк"

            PanWarningSrok1.Visible = True
            PanWarningSrok1.Enabled = True
            BttClose.Enabled = False
            BttESC.Enabled = False
            BttLicKeyInfo.Enabled = False

            If LogEnabled = True Then
                Using REPORTL = New System.IO.StreamWriter(LogFilePth, True, System.Text.Encoding.UTF8)
                    REPORTL.WriteLine(TimeString & Chr(32) & Chr(32) & "Срок использования Вашего лицензионного ключа истёк.")
                    ' SrokDayDif is zero or negative here, so Math.Abs turns a value such as -7
                    ' into the 7 days the key is overdue.
                    REPORTL.WriteLine(TimeString & Chr(32) & Chr(32) & "Лицензионный ключ просрочен на " & Math.Abs(SrokDayDif))

                End Using

            End If

            LblWarningMsg.Text = "Срок использования лицензионного ключа истёк." & vbNewLine & vbNewLine & "Из-за окончания лицензионного периода" & vbNewLine & "программа «Школьная БИБЛИОТЕКА (учебники)»" & vbNewLine & "НЕ СМОЖЕТ принимать обновления ядра и федерального перечня учебников. " & vbNewLine & "Сетевая часть функционала будут отключена." & vbNewLine & vbNewLine & "Обратитесь к Разработчику за продлением лицензии."


        End If

    End Sub
    ''' <summary>
    ''' With no title bar, this lets the form be dragged by its body. Each move with the left
    ''' button held is passed to WndProc as a non-client button press on the caption, and
    ''' releasing Capture lets the window move loop take the mouse.
    ''' </summary>
    Private Sub FormLicenziya_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Const WM_NCLBUTTONDOWN As Integer = &HA1
        Const HTCAPTION As Integer = 2

        Me.WndProc(Message.Create(Me.Handle, WM_NCLBUTTONDOWN,
                                  New IntPtr(HTCAPTION), IntPtr.Zero))
        Me.Capture = False
    End Sub
    Private Sub BttClose_Click(sender As Object, e As EventArgs) Handles BttClose.Click

        ' Both buttons close through one handler. PerformClick does nothing while BttESC is
        ' disabled, and Load disables it together with BttClose.
        BttESC.PerformClick()

    End Sub

    Private Sub BttESC_Click(sender As Object, e As EventArgs) Handles BttESC.Click
        Me.Close()

    End Sub

    Private Sub BttCloseMsgWarning_Click(sender As Object, e As EventArgs) Handles BttCloseMsgWarning.Click
        ' Reverses the lock set in Load by hiding the panel and enabling the three buttons again.
        ' The link labels and the header text stay as they are.
        PanWarningSrok1.Enabled = False
        PanWarningSrok1.Visible = False
        BttClose.Enabled = True
        BttESC.Enabled = True
        BttLicKeyInfo.Enabled = True
    End Sub

    Private Sub BttLicKeyInfo_Click(sender As Object, e As EventArgs) Handles BttLicKeyInfo.Click

        ' Reuses the warning panel for renewal steps by changing its header and message and
        ' showing both link labels. The buttons stay enabled in this case.
        PanWarningSrok1.Visible = True
        PanWarningSrok1.Enabled = True
        LinkLblAddrrs01.Visible = True
        LinkLblAddrrs02.Visible = True
        LblWarningHdr.Text = "Продление лицензии"
        LblWarningMsg.Text = "Порядок действий для продления лицензионного периода:" & vbNewLine & vbNewLine & "1. Скачать бланк заявки с сайта программы, если сменился руководитель" & vbNewLine & "     или изменились реквизиты Вашей организации;" & vbNewLine & "2. Заполнить, поставить печать ОУ и выслать скан заявки на электронную" & vbNewLine & "     почту программы (support@vendor-site.example)" & vbNewLine & vbNewLine & "Или запросить счет на продление лицензии по телефонам:" & vbNewLine & "+7 900 000 00 01 (МТС), +7 900 000 00 02 (ТЕЛЕ2)"
    End Sub

    Private Sub LinkLblAddrrs01_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLblAddrrs01.LinkClicked


        ' When IntConnct is False, a message box is shown and no page is opened.
        If Not IntConnct Then
            MsgBox("Отстутствует подключение к сети Интернет. Переключиться на сайт программы невозможно.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Return
        End If

        ' Process.Start with a web address hands it to the system's default handler for that
        ' address.
        System.Diagnostics.Process.Start("https://vendor-site.example/kupit/25-stoimost-programmy-shkolnaya-biblioteka")

    End Sub

    Private Sub LinkLblAddrrs02_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLblAddrrs02.LinkClicked


        If Not IntConnct Then
            MsgBox("Отстутствует подключение к сети Интернет. Переключиться на сайт программы невозможно.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
            Return
        End If

        ' This uses the same connection guard as the first link and opens a file from the
        ' program's site.
        System.Diagnostics.Process.Start("https://vendor-site.example/attachments/article/6/SchoolLibray-Long.xlsx")


    End Sub


End Class
