''' <summary>
''' Tests drive real chat windows against fresh settings folders, a local SQLite database and
''' emptied server tables, then check both the server rows and the windows' text boxes. Each test
''' calls Start, which either rebuilds the whole environment or, with prepare False, only rewrites
''' the school and librarian, so a second window works on the same settings and server data as
''' another school. Every window is recorded in Chats so Dispose can stop its read timer and release
''' it. Message boxes raised by sends are answered, and their texts collected, through
''' ChatEnv.Answering.
''' </summary>
<Collection("chat")>
Public Class ChatTests
    Implements IDisposable

    Private ReadOnly Chats As New List(Of ChatBiblio.FormChat)

    Private Function Start(school As String, librarian As String, Optional prepare As Boolean = True) As ChatBiblio.FormChat
        ' With prepare False the settings files, local database and server rows are kept and only
        ' InfoOU changes, so a later window reads what earlier windows saved or sent.
        If prepare Then ChatEnv.Prepare(school, librarian) Else ChatEnv.SetLibrarian(school, librarian)
        Dim chat = ChatEnv.StartChat()
        Chats.Add(chat)
        Return chat
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each c In Chats
            ' TimerReadDialogs is stopped first so no tick runs on a window whose controls are
            ' being disposed.
            c.TimerReadDialogs.Enabled = False
            c.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub PublicMessageAppearsInTheStreamWithDateTimeSchoolAndAuthor()
        Dim chat = Start("School 7", "Anna Petrova")
        chat.TxtBoxAllDialogMsg.Text = "Who has spare atlases?"
        ChatEnv.Answering(Sub() chat.BttAllDialogMsgGo.PerformClick())

        Dim rows = ChatEnv.Server("SELECT `MessOU`,`MessAutor`,`MessBody` FROM `OpenStreamMessags`")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal({"School 7", "Anna Petrova", "Who has spare atlases?"}, rows.Rows(0).ItemArray.Cast(Of String)().ToArray())
        Dim stream = chat.TxtBoxAllDialogSrteam.Text
        Assert.Contains("Who has spare atlases?", stream)
        Assert.Contains("School 7", stream)
        Assert.Contains("Anna Petrova", stream)
        ' The stream shows the date as day.month.year and the time as three two-digit fields.
        Assert.Contains(Date.Today.ToString("dd.MM.yyyy"), stream)
        Assert.Matches("\d\d:\d\d:\d\d", stream)
        ' A successful send leaves the input box empty.
        Assert.Equal("", chat.TxtBoxAllDialogMsg.Text)
    End Sub

    <Fact>
    Public Sub EmptyMessageIsNotSent()
        Dim chat = Start("School 7", "Anna Petrova")
        chat.TxtBoxAllDialogMsg.Text = ""
        Dim boxes = ChatEnv.Answering(Sub() chat.BttAllDialogMsgGo.PerformClick())

        Assert.Contains("Не отправляю пустые сообщения.", boxes)
        Assert.Equal(0, ChatEnv.Server("SELECT * FROM `OpenStreamMessags`").Rows.Count)
        ' After the refusal the send button is still enabled, so the user can type and send again.
        Assert.True(chat.BttAllDialogMsgGo.Enabled)
    End Sub

    <Fact>
    Public Sub NotificationWithThePasswordReachesAnotherSchool()
        Dim sender = Start("School 7", "Anna Petrova")
        sender.TabCtrlMsgSystm.SelectedTab = sender.TabPagePrivateDialog
        sender.TxtBoxPrvDialogMsg.Text = ChatEnv.NotePassword
        ' The first click carries the password and is not expected to raise a box; only the second
        ' click, with the real text, is sent as a notification.
        sender.BttPrvDialogMsgGo.PerformClick()
        sender.TxtBoxPrvDialogMsg.Text = "Inventory due on Friday"
        ChatEnv.Answering(Sub() sender.BttPrvDialogMsgGo.PerformClick())

        Dim rows = ChatEnv.Server("SELECT `MessOU`,`MessBody` FROM `PrivateStreamMessags`")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("School 7", rows.Rows(0)(0))
        ' The receiver is started after the row exists, so its start-up read already shows the
        ' message.
        Dim receiver = Start("School 12", "Oleg Ivanov", prepare:=False)
        Assert.Contains("Inventory due on Friday", receiver.TxtBoxPrvDialogSrteam.Text)
        Assert.Contains("School 7", receiver.TxtBoxPrvDialogSrteam.Text)
    End Sub

    <Fact>
    Public Sub WrongNotificationPasswordSendsNothing()
        Dim chat = Start("School 7", "Anna Petrova")
        chat.TabCtrlMsgSystm.SelectedTab = chat.TabPagePrivateDialog
        chat.TxtBoxPrvDialogMsg.Text = "guess"
        chat.BttPrvDialogMsgGo.PerformClick()
        chat.TxtBoxPrvDialogMsg.Text = "Inventory due on Friday"
        ChatEnv.Answering(Sub() chat.BttPrvDialogMsgGo.PerformClick())

        ' With a wrong password the second click writes no row.
        Assert.Equal(0, ChatEnv.Server("SELECT * FROM `PrivateStreamMessags`").Rows.Count)
    End Sub

    <Fact>
    Public Sub WhoIsOnLineListsTheUsersOnLine()
        Start("School 7", "Anna Petrova")
        Dim second = Start("School 12", "Oleg Ivanov", prepare:=False)
        ' This user has no window in the test, so the list must come from the UserOnLine table
        ' rather than from open windows.
        ChatEnv.Server("INSERT INTO `UserOnLine`(`UserOU`,`UserName`) VALUES ('School 3','Vera Orlova')")
        second.TabCtrlMsgSystm.SelectedTab = second.TabPageWhoIsOnLine
        second.BttWhoIsOnLine.PerformClick()
        ChatEnv.Pump(200)

        Dim list = second.TxtBoxWhoIsOnLine.Text
        ' Each entry is the school, three spaces, a dash, three spaces and the name.
        Assert.Contains("School 7   -   Anna Petrova", list)
        Assert.Contains("School 12   -   Oleg Ivanov", list)
        Assert.Contains("School 3   -   Vera Orlova", list)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBackOnTheNextStart()
        Dim chat = Start("School 7", "Anna Petrova")
        chat.TxtBoxAllDialogMsg.Text = "Hello"
        ChatEnv.Answering(Sub() chat.BttAllDialogMsgGo.PerformClick())
        chat.TabCtrlMsgSystm.SelectedTab = chat.TabPageSettingDialog
        chat.ChkBoxSeeOU.Checked = False
        chat.ChkBoxSeeAutor.Checked = False
        chat.ChkBoxRunModeSetTrayMinimize.Checked = False
        chat.NumMssgSeeSetKolvo.Value = 12
        chat.RBttListColorSelect03.Checked = True
        ' The colour is read from the radio button itself and later compared with the stream box's
        ' background after restart.
        Dim colour = chat.RBttListColorSelect03.BackColor.ToArgb()
        chat.BttSetOK.PerformClick()
        ' OK redraws the stream at once: with the school display turned off the school disappears,
        ' but the body stays.
        Assert.DoesNotContain("School 7", chat.TxtBoxAllDialogSrteam.Text)
        Assert.Contains("Hello", chat.TxtBoxAllDialogSrteam.Text)

        Dim again = Start("School 7", "Anna Petrova", prepare:=False)
        Assert.False(again.ChkBoxSeeOU.Checked)
        Assert.False(again.ChkBoxSeeAutor.Checked)
        Assert.False(again.ChkBoxRunModeSetTrayMinimize.Checked)
        ' The date option was never touched, so it must still be on after the settings round trip.
        Assert.True(again.ChkBoxSeeData.Checked)
        Assert.Equal(12D, again.NumMssgSeeSetKolvo.Value)
        Assert.Equal(colour, again.TxtBoxAllDialogSrteam.BackColor.ToArgb())
        Assert.DoesNotContain("Anna Petrova", again.TxtBoxAllDialogSrteam.Text)
    End Sub

    ''' <summary>The minute's poll of a server with no messages yet leaves the chat running.</summary>
    <Fact>
    Public Sub PollOfAServerWithoutMessagesDoesNotFail()
        Dim chat = Start("School 7", "Anna Petrova")
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Both counters are set to 59 so this single tick reaches the read of each stream; the
        ' asserts then expect both back at 0 while Prepare has left the server tables empty.
        chat.GetType().GetField("AutoReadAllMsg", flags).SetValue(chat, 59)
        chat.GetType().GetField("AutoReadPrvMsg", flags).SetValue(chat, 59)
        chat.GetType().GetMethod("TimerReadDialogs_Tick", flags).Invoke(chat, {chat.TimerReadDialogs, EventArgs.Empty})
        Assert.Equal(0, CInt(chat.GetType().GetField("AutoReadAllMsg", flags).GetValue(chat)))
        Assert.Equal(0, CInt(chat.GetType().GetField("AutoReadPrvMsg", flags).GetValue(chat)))
    End Sub
End Class
