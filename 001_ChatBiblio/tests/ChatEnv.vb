Imports System.Reflection
Imports Mono.Data.Sqlite
Imports MySql.Data.MySqlClient

''' <summary>
''' What the catalog leaves for the message system before it starts it: the settings files
''' (slf06, slf10 and slf20 in the program's vCopy format), the school and librarian in the local
''' database, and the server tables on the local MariaDB.
''' </summary>
Friend Module ChatEnv
    Public Const ServerConStr As String = "server=127.0.0.1;port=3306;User Id=schlib;password=schlib;database=schlib;charset=utf8mb4"
    Public Const NotePassword As String = "notes-pass"
    Private Const SettingsKey As String = "ChatBiblioSettingsKeyOnThisMachine0123456789abcdef"
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "chattest-" & Process.GetCurrentProcess().Id)

    Function RepoFile(relative As String) As String
        Dim dir = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(dir.FullName, relative))
            dir = dir.Parent
        Loop
        Return Path.Combine(dir.FullName, relative)
    End Function

    ''' <summary>Fresh folders and server tables; the chat of the given school and librarian.</summary>
    Sub Prepare(school As String, librarian As String)
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
        For Each d In {"Settings", "tmp", "Logs", "Run"}
            Directory.CreateDirectory(Path.Combine(Root, d))
        Next
        ChatBiblio.SetFilePth = Root & "/Settings/"
        ChatBiblio.TmpFilePth = Root & "/tmp/"
        ChatBiblio.LogFilePth = Root & "/Logs/"
        ChatBiblio.DBFlPthRun = Root & "/Run/SchLibDBWrk.sldb"
        File.WriteAllText(ChatBiblio.SetFilePth & "slf06.slf", "0" & vbLf)
        Using f As New ChatBiblio.FormChat
            Dim plain = ChatBiblio.TmpFilePth & "plain"
            File.WriteAllLines(plain, {SettingsKey.Substring(17, 21), SettingsKey.Substring(38), SettingsKey.Substring(0, 17)}, Text.Encoding.UTF8)
            f.vCopy("compromateSQL", plain, ChatBiblio.SetFilePth & "slf10.slf", True)
            File.WriteAllLines(plain, {ServerConStr}, Text.Encoding.UTF8)
            f.vCopy(SettingsKey, plain, ChatBiblio.SetFilePth & "slf20.slf", True)
            File.Delete(plain)
        End Using
        SetLibrarian(school, librarian)
        Server("DELETE FROM `OpenStreamMessags`; DELETE FROM `PrivateStreamMessags`; DELETE FROM `UserOnLine`; DELETE FROM `UserCheck`; INSERT INTO `UserCheck` VALUES ('" & NotePassword & "')")
    End Sub

    Sub SetLibrarian(school As String, librarian As String)
        Dim db = ChatBiblio.DBFlPthRun
        Dim fresh = Not File.Exists(db)
        Using c As New SqliteConnection("Data Source=" & db)
            c.Open()
            If fresh Then
                Using cmd As New SqliteCommand(File.ReadAllText(RepoFile("002_SchoolLibrayCatalog/db/local/TMPLNEWDB.sql")), c)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            Using cmd As New SqliteCommand("UPDATE InfoOU SET shortnameou = @s, bibzavfio = @l", c)
                cmd.Parameters.AddWithValue("@s", school)
                cmd.Parameters.AddWithValue("@l", librarian)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Function Server(sql As String) As DataTable
        Dim t As New DataTable
        Using c As New MySqlConnection(ServerConStr), a As New MySqlDataAdapter(sql, c)
            a.Fill(t)
        End Using
        Return t
    End Function

    Sub Pump(ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Runs action and answers each message box it shows by clicking its first button, as a user
    ''' would; returns the boxes' texts.
    ''' </summary>
    Function Answering(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    CType(box.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button())(0).PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
            Pump(300)
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Starts a chat window as the catalog does (Load, then Shown) and opens it from the tray, where
    ''' it starts by default, with the tray icon's double click.
    ''' </summary>
    Function StartChat() As ChatBiblio.FormChat
        Dim chat As ChatBiblio.FormChat = Nothing
        Answering(Sub()
                      chat = New ChatBiblio.FormChat
                      chat.Show()
                      Pump(500)
                  End Sub)
        If Not chat.Visible Then
            chat.GetType().GetMethod("NotifyIcon1_MouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(chat, {chat.NotifyIcon1, Nothing})
            Pump(200)
        End If
        Return chat
    End Function
End Module
