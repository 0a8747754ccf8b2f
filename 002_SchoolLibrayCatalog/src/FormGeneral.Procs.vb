Imports System.IO
Imports System.Text
Imports MySql.Data.MySqlClient

''' <summary>
''' Procedures only the main window calls: the start-up checks, the key's data, the info panel's
''' settings file and the message system's process.
''' </summary>
Partial Public Class FormGeneral
    Inherits System.Windows.Forms.Form

#Region "Папки, сетевой путь, данные ключа"
    ''' <summary>
    ''' Creates whichever of the program's folders is missing. The log folder comes first, so the
    ''' rest can be logged.
    ''' </summary>
    Private Sub ProcDirError()
        For Each DirPth As String In New String() {LogingPath, SetFilePth, TmpFilePth, TmpFilePth & "update\", StrtFlSLC,
            FlPthBkpDB, FlPthCover, FlPthPhoto, Strings.Left(FlPthRunDB, InStrRev(FlPthRunDB, "\")), Strings.Left(FlPthWrkDB, InStrRev(FlPthWrkDB, "\"))}
            If Not Directory.Exists(DirPth) Then
                Directory.CreateDirectory(DirPth)
                LogLine("Восстановлена папка программы: " & DirPth)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The first line of slf36.slf names the program's site (IpAdrSite).
    ''' </summary>
    Private Sub NetPathSrv()
        Using sr As New StreamReader(SetFilePth & "slf36.slf", Encoding.UTF8, True)
            IpAdrSite = sr.ReadLine()
        End Using
        LogLine("Сетевой путь сформирован: " & IpAdrSite)
    End Sub

    ''' <summary>
    ''' The licence key (key.slf) holds one value a line; line i goes to vKeyData(i).
    ''' </summary>
    Private Sub ProcKeyDataRead(ByVal vFirst As Integer, ByVal vLast As Integer)
        Dim KeyLines() As String = File.ReadAllLines(StrtFlSLC & "key.slf", Encoding.UTF8)
        For i As Integer = vFirst To Math.Min(vLast, KeyLines.Length - 1)
            vKeyData(i) = KeyLines(i)
        Next
    End Sub

    ''' <summary>
    ''' The city's part of the key, lines 14 to 27: the collective server, its user and password, the
    ''' time zone and the city server's name.
    ''' </summary>
    Private Sub CityData()
        ProcKeyDataRead(14, 27)
    End Sub

    ''' <summary>
    ''' The help pages on the program's site.
    ''' </summary>
    Private Sub TechSupport()
        AddresHELP = "http://" & IpAdrSite & "/html/help/"
    End Sub

    ''' <summary>
    ''' The licensee's part of the key, lines 0 to 13: the institution, the key's date and period.
    ''' </summary>
    Private Sub PersnlData()
        ProcKeyDataRead(0, 13)
    End Sub

    ''' <summary>
    ''' The computer the key was registered to, as the key's identity line (vKeyData(19)) holds it.
    ''' </summary>
    Private Function Comparator() As String
        Return decident
    End Function
#End Region

#Region "Сеть и время"
    Private Sub LanState()
        DisConn01 = Not My.Computer.Network.IsAvailable
        LogLine(If(DisConn01, "Сетевое подключение отсутствует.", "Сетевое подключение присутствует."))
    End Sub

    ''' <summary>
    ''' The computer's time zone must be the key's: Moscow time (UTC+3) plus vKeyData(25) hours.
    ''' </summary>
    Private Sub ProcTimeControl()
        If TimeZoneInfo.Local.GetUtcOffset(Now).TotalHours <> 3 + Val(vKeyData(25)) Then
            LogLine("Часовой пояс компьютера не соответствует часовому поясу, указанному в лицензионном ключе.")
            MsgBox("Часовой пояс, установленный на компьютере, не соответствует Вашему региону." & vbNewLine &
                   "Проверьте настройки даты и времени.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End If
    End Sub

    ''' <summary>
    ''' The computer's clock against the collective server's (Moscow time plus vKeyData(25) hours).
    ''' </summary>
    Private Sub ProcTimeCompare()
        Dim tbl As New DataTable
        Try
            Call New MySqlDataAdapter(New MySqlCommand("SELECT NOW()", JobConStr)).Fill(tbl)
        Catch ex As Exception
            If JobConStr.State = ConnectionState.Open Then JobConStr.Close()
            LogLine("Не удалось получить время коллективного сервера." & vbNewLine & Strings.Left(ex.ToString, 250))
            Exit Sub
        End Try
        If Math.Abs(DateDiff(DateInterval.Minute, CDate(tbl.Rows(0)(0)).AddHours(Val(vKeyData(25))), Now)) > 10 Then
            LogLine("Время компьютера отличается от времени коллективного сервера.")
            MsgBox("Время, установленное на компьютере, отличается от времени коллективного сервера." & vbNewLine &
                   "Проверьте настройки даты и времени.", MsgBoxStyle.Exclamation, "Школьная БИБЛИОТЕКА")
        End If
    End Sub

    ''' <summary>
    ''' The major version of Internet Explorer, which the browsers use.
    ''' </summary>
    Private Function GetBrowserVersion() As Integer
        Dim IeKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer")
        Dim IeVers As String = IeKey.GetValue("svcVersion", IeKey.GetValue("Version")).ToString
        IeKey.Close()
        Return CInt(Split(IeVers, ".")(0))
    End Function
#End Region

#Region "База данных, инфопанель"
    ''' <summary>
    ''' Starts FormCreateDB, which fills the new database and sets CrDbComplt when it closes.
    ''' </summary>
    Private Sub CreateDb()
        Me.Enabled = False
        FormCreateDB.Show()
        FormCreateDB.Activate()
    End Sub

    ''' <summary>
    ''' slf18.slf: six lines in the order FormGeneral_Load reads them.
    ''' </summary>
    Private Sub PageInformSaveSet()
        Using sw As New StreamWriter(SetFilePth & "slf18.slf", False, Encoding.UTF8)
            For Each PanVal As Boolean In New Boolean() {SeePageInform, MessageOpen, MyNotesOpen, DolgiOpen, VersionInfoOpen, HelperOpen}
                sw.WriteLine(PanVal)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Marks the developers' messages as new unless their tab is the one on screen.
    ''' </summary>
    Private Sub ProcPanInfoNewMsg()
        If Not (SeePageInform And MessageOpen And BttMsgAll.BackColor = Color.Silver) Then
            BttMsgAll.BackColor = Color.Coral
            PicBoxNew01.Visible = True
        End If
    End Sub
#End Region

#Region "Система сообщений"
    Private Sub ProcSearchChat()
        SearchProcess = Process.GetProcessesByName("ChatBiblio")
        ' Under Mono a running chat bears the runtime's name, so the chat this catalog started is added by itself.
        If myChatProcess IsNot Nothing AndAlso Not myChatProcess.HasExited AndAlso Not SearchProcess.Any(Function(p) p.Id = myChatProcess.Id) Then SearchProcess = SearchProcess.Concat({myChatProcess}).ToArray()
    End Sub

    Private Sub ProcChatKill()
        For Each ChatProc As Process In SearchProcess
            Try
                ChatProc.Kill()
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' slf20.slf hands the chat the collective server's connection, encrypted with the key
    ''' FormChat_Load joins from the three lines of slf10.slf (vKeyData(19) cut into them).
    ''' </summary>
    Private Sub ProcChatConnct()
        Dim k As String = vKeyData(19)
        Using sw As New StreamWriter(TmpFilePth & "{04f7ad932066ff730dfa331fa}", False, Encoding.UTF8)
            sw.WriteLine(JobConStr.ConnectionString)
        End Using
        vCopy(Strings.Left(k, 17) & Strings.Right(Strings.Left(k, 38), 21) & Strings.Right(k, 12),
              TmpFilePth & "{04f7ad932066ff730dfa331fa}", SetFilePth & "slf20.slf", True)
        File.Delete(TmpFilePth & "{04f7ad932066ff730dfa331fa}")
    End Sub
    ''' <summary>The settings file format is the chat's own routine (FormChat.vCopy).</summary>
    Private Sub vCopy(ByVal vKeyPass As String, ByVal vInputFile As String, ByVal vOutputFile As String, ByVal vAction As Boolean)
        Using Chat As New ChatBiblio.FormChat
            Chat.vCopy(vKeyPass, vInputFile, vOutputFile, vAction)
        End Using
    End Sub
#End Region

End Class
