Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports SchoolLibrayCatalog

''' <summary>
''' Starts the catalog behind its licence check: the tests set what FormGeneral_Load would have set
''' after the check (folders, the working database written from TMPLNEWDB, the key fields the
''' server connection is built from, the connections of ProcLoadSet, the default settings) and
''' create FormGeneral without showing it, since its Load holds the check. Files go to a folder of
''' this test run, the server is the local MariaDB (database DB_NAME, default schlib).
''' </summary>
Friend Module CatalogEnv
    Public ReadOnly DbName As String = If(Environment.GetEnvironmentVariable("DB_NAME"), "schlib")
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "catalogtest-" & Process.GetCurrentProcess().Id)

    ''' <summary>
    ''' Every global of VariablesKit takes its value of a new program start again, and every path
    ''' moves from the user's folder into this run's folder.
    ''' </summary>
    Private Sub NewProgramStart()
        ' Fields declared without a value (flags such as SetPrgRebt or UsngLanDB) start empty too.
        For Each f In GetType(VariablesKit).GetFields().Where(Function(x) Not x.IsLiteral AndAlso Not x.IsInitOnly)
            f.SetValue(Nothing, If(f.FieldType.IsValueType, Activator.CreateInstance(f.FieldType), Nothing))
        Next
        GetType(VariablesKit).TypeInitializer.Invoke(Nothing, Nothing)
        Dim Home = VariablesKit.vAPPLOCAL
        For Each f In GetType(VariablesKit).GetFields().Where(Function(x) x.FieldType Is GetType(String))
            Dim v = CStr(f.GetValue(Nothing))
            If v IsNot Nothing AndAlso v.StartsWith(Home) Then f.SetValue(Nothing, Root & v.Substring(Home.Length))
        Next
    End Sub

    Public ReadOnly Property ServerConStr As String
        Get
            Return "server=127.0.0.1;port=3306;User Id=" & DbName & ";password=schlib;database=" & DbName
        End Get
    End Property

    ''' <summary>A fresh school: new folders, database and settings; returns the main window.</summary>
    Function Start() As FormGeneral
        CloseForms()
        NewProgramStart()
        If Directory.Exists(VariablesKit.KernellPth) Then Directory.Delete(VariablesKit.KernellPth, True)
        For Each Folder In {VariablesKit.SetFilePth, VariablesKit.TmpFilePth, VariablesKit.LogingPath, VariablesKit.FlPthBkpDB,
                            VariablesKit.FlPthCover, VariablesKit.FlPthPhoto, VariablesKit.StrtFlSLC,
                            Path.GetDirectoryName(VariablesKit.FlPthRunDB), Path.GetDirectoryName(VariablesKit.FlPthWrkDB),
                            Path.GetDirectoryName(VariablesKit.DownUpdExe)}
            Directory.CreateDirectory(Folder)
        Next
        File.WriteAllBytes(VariablesKit.FlPthWrkDB, Global.SchoolLibrayCatalog.My.Resources.Resource1.TMPLNEWDB)
        File.Copy(VariablesKit.FlPthWrkDB, VariablesKit.FlPthRunDB, True)
        File.WriteAllBytes(VariablesKit.FlPthHisDB, Global.SchoolLibrayCatalog.My.Resources.Resource1.TMPLOBMNHIS)
        File.WriteAllBytes(VariablesKit.SetFilePth & "slf27.slf", Global.SchoolLibrayCatalog.My.Resources.Resource1.TMPLMESG)
        File.WriteAllText(VariablesKit.SetFilePth & "slf12.slf", "Klass0ExistsNo")
        File.WriteAllText(VariablesKit.SetFilePth & "slf13.slf", "Klass12ExistsNo")
        ' The installer's first copies: no settings window after a restart, the day the logs are counted
        ' from, no start without the Internet so far.
        File.WriteAllText(VariablesKit.SetFilePth & "slf08.slf", Environment.NewLine)
        File.WriteAllText(VariablesKit.SetFilePth & "slf23.slf", Now.ToString() & Environment.NewLine)
        File.WriteAllText(VariablesKit.SetFilePth & "slf24.slf", "0")
        VariablesKit.Kl00YesNo = "Klass0ExistsNo" : VariablesKit.Kl12YesNo = "Klass12ExistsNo"
        ' The installer's blank cover and portrait, which the forms show when a book or teacher has none.
        Global.SchoolLibrayCatalog.My.Resources.Resource1.no_cover.Save(VariablesKit.FlPthCover & "_noimg.png")
        Global.SchoolLibrayCatalog.My.Resources.Resource1.no_cover.Save(VariablesKit.FlPthPhoto & "no-image-prepod.png")
        VariablesKit.LogFilePth = VariablesKit.LogingPath & "\" & Format(Today, "yyyy-MM-dd")
        VariablesKit.vKeyData(1) = "Municipal school No. 1"
        VariablesKit.vKeyData(14) = "127.0.0.1"
        VariablesKit.vKeyData(16) = DbName
        VariablesKit.vKeyData(17) = "schlib"
        VariablesKit.vKeyData(19) = "CatalogTestKeyFieldNineteenOfFiftyCharacters012345"
        VariablesKit.vKeyData(25) = "0"
        VariablesKit.JobConStr = New MySqlConnection("server='" & VariablesKit.vKeyData(14) & "'; User Id='" & VariablesKit.vKeyData(16) & "'; password='" & VariablesKit.vKeyData(17) & "'; Persist Security Info=True; database='" & VariablesKit.vKeyData(16) & "'")
        VariablesKit.LclConStr = OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.FlPthRunDB)
        VariablesKit.HisConStr = OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.FlPthHisDB)
        VariablesKit.TmpPrdStr = OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.ObsphPrdDB)
        VariablesKit.LclMsgStr = OleDb("OleDbConnection", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & VariablesKit.SetFilePth & "slf27.slf")
        Global.SchoolLibrayCatalog.My.MyProject.Forms.FormPreference.ProcSetDefault()
        ProcKit.ProcSaveSet()
        ' The program's main window is My.Forms' FormGeneral: the other forms reach it there.
        Global.SchoolLibrayCatalog.My.MyProject.Forms.FormGeneral = Nothing
        Dim General = Global.SchoolLibrayCatalog.My.MyProject.Forms.FormGeneral
        ProcKit.PrepareConnect()
        Return General
    End Function

    ''' <summary>The program's own System.Data.OleDb stand-in types (the test also sees System.Data's).</summary>
    Function OleDb(typeName As String, ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(VariablesKit).Assembly.GetType("System.Data.OleDb." & typeName), args)
    End Function

    ''' <summary>Closes the open windows as a user would (their closing code runs), answering what they ask.</summary>
    Sub CloseForms()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.IsDisposed Then Answering(Sub() f.Close())
            f.Dispose()
        Next
    End Sub

    ''' <summary>Runs a statement on the local working database through the program's connection.</summary>
    Function Local(sql As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        Dim cmd As Object = OleDb("OleDbCommand", sql, VariablesKit.LclConStr)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Using a As IDisposable = OleDb("OleDbDataAdapter", cmd)
            If sql.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then
                CallByName(a, "Fill", CallType.Method, t)
            Else
                VariablesKit.LclConStr.Open()
                Try
                    CallByName(cmd, "ExecuteNonQuery", CallType.Method)
                Finally
                    VariablesKit.LclConStr.Close()
                End Try
            End If
        End Using
        Return t
    End Function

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
    ''' Runs action and answers each message box it shows by clicking the button with the given text
    ''' (the first button when none is given), as a user would; returns the boxes' texts. A modal
    ''' window the action opens is handed to dialog (closed when none is given) and its name noted.
    ''' </summary>
    Function Answering(action As Action, Optional answer As String = Nothing, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    Dim buttons = CType(box.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box), Button())
                    Dim pick = buttons.FirstOrDefault(Function(b) b IsNot Nothing AndAlso answer IsNot Nothing AndAlso b.Text.Contains(answer))
                    If pick Is Nothing Then pick = buttons.First(Function(b) b IsNot Nothing)
                    pick.PerformClick()
                Next
                For Each modal In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.GetType().Name <> "MessageBoxForm" AndAlso Not texts.Contains(f.Name)).ToList()
                    texts.Add(modal.Name)
                    If dialog Is Nothing Then modal.Close() Else dialog(modal)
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
End Module
