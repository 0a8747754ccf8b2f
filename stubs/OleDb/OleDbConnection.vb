' Stand-in for System.Data.OleDb.OleDbConnection with the ACE OLEDB provider: ACE is a Windows host and
' Mono's System.Data.OleDb throws NotImplementedException. The catalog's local Access databases are
' SQLite files here (Mono.Data.Sqlite); a file that is not yet one is a SQL script written from a TMPL*
' resource and is turned into a database on Open. "Extended Properties=excel" connections read the
' chosen .xlsx workbook through ClosedXML.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports ClosedXML.Excel
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend FilePath As String = ""
        Friend IsExcel As Boolean
        Friend Sqlite As SqliteConnection
        Friend ReaderCommands As New List(Of SqliteCommand)

        ''' <summary>
        ''' This is the only constructor, whereas OleDbConnection also has a parameterless one.
        ''' </summary>
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
                ' Only Data Source and Extended Properties are read and the Provider key is
                ' ignored, whereas OleDbConnection throws when the named provider is not
                ' registered.
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = value}
                FilePath = If(b.ContainsKey("Data Source"), CStr(b("Data Source")).Trim, "")
                If IO.Path.DirectorySeparatorChar = "/"c Then FilePath = FilePath.Replace("\"c, "/"c)
                IsExcel = b.ContainsKey("Extended Properties") AndAlso CStr(b("Extended Properties")).ToLowerInvariant.Contains("excel")
            End Set
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return FilePath
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This answers in any state, unlike OleDbConnection, which throws
                ' InvalidOperationException while the connection is closed.
                Return If(IsExcel, "Excel 12.0", SqliteConnection.SQLiteVersion)
            End Get
        End Property

        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Not IO.File.Exists(FilePath) Then Throw New IO.FileNotFoundException("Could not find file '" & FilePath & "'.", FilePath)
            If Not IsExcel Then
                AccessSql.RegisterFunctions()
                Dim head(15) As Byte
                Using f = IO.File.OpenRead(FilePath)
                    f.Read(head, 0, 16)
                End Using
                If Text.Encoding.ASCII.GetString(head) <> "SQLite format 3" & ChrW(0) Then BuildFromScript()
                Sqlite = New SqliteConnection(SqliteConnectionString(FilePath))
                Sqlite.Open()
            End If
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            For Each c In ReaderCommands
                c.Dispose()
            Next
            ReaderCommands.Clear()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            _state = ConnectionState.Closed
        End Sub

        Private Shared Function SqliteConnectionString(path As String) As String
            Return "Data Source=" & path & ";DateTimeFormat=JulianDay"
        End Function

        ' The file holds the SQL script of a new database (UTF-8, statements separated by ';'). Date
        ' and non-integer number columns get triggers that turn text written into them into dates
        ' and numbers, as Access does on write.
        Private Sub BuildFromScript()
            Dim script = IO.File.ReadAllText(FilePath, Text.Encoding.UTF8)
            Dim tmp = FilePath & ".new"
            IO.File.Delete(tmp)
            Using db As New SqliteConnection(SqliteConnectionString(tmp))
                db.Open()
                Using cmd = db.CreateCommand()
                    cmd.CommandText = AccessSql.Translate(script)
                    cmd.ExecuteNonQuery()
                    Dim convertedCols As New List(Of KeyValuePair(Of String, String))
                    cmd.CommandText = "SELECT m.name, '['||p.name||']='||CASE WHEN upper(p.type) LIKE 'DATE%' OR upper(p.type) LIKE 'TIME%' THEN 'CDATE' ELSE 'CNUM' END||'(['||p.name||'])' FROM sqlite_master m, pragma_table_info(m.name) p " &
                        "WHERE m.type='table' AND (upper(p.type) LIKE 'DATE%' OR upper(p.type) LIKE 'TIME%' OR upper(p.type) IN ('CURRENCY','MONEY','DOUBLE','SINGLE','FLOAT','REAL','DECIMAL','NUMERIC'))"
                    Using r = cmd.ExecuteReader()
                        While r.Read()
                            convertedCols.Add(New KeyValuePair(Of String, String)(r.GetString(0), r.GetString(1)))
                        End While
                    End Using
                    For Each t In convertedCols.GroupBy(Function(p) p.Key)
                        Dim upd = "UPDATE [" & t.Key & "] SET " & String.Join(",", t.Select(Function(p) p.Value))
                        cmd.CommandText = "CREATE TRIGGER [" & t.Key & "_dates_ins] AFTER INSERT ON [" & t.Key & "] BEGIN " & upd & " WHERE rowid=NEW.rowid; END;" &
                            "CREATE TRIGGER [" & t.Key & "_dates_upd] AFTER UPDATE ON [" & t.Key & "] BEGIN " & upd & " WHERE rowid=NEW.rowid; END;" & upd
                        cmd.ExecuteNonQuery()
                    Next
                End Using
            End Using
            IO.File.Copy(tmp, FilePath, True)
            IO.File.Delete(tmp)
        End Sub

        ' SELECT * FROM [Sheet$]: the used range of the sheet, first row as column names (HDR=YES).
        ' As ACE does, each column takes the type most of its first 8 values have; other values are NULL.
        Friend Function ReadSheet(sql As String) As DataTable
            Dim name = Regex.Match(sql, "\[([^\]]+)\$\]").Groups(1).Value
            Dim t As New DataTable(name & "$")
            Using wb As New XLWorkbook(FilePath)
                Dim ws As IXLWorksheet = Nothing
                If Not wb.TryGetWorksheet(name, ws) Then Throw New InvalidOperationException("The Microsoft Access database engine could not find the object '" & name & "$'.")
                Dim used = ws.RangeUsed()
                If used Is Nothing Then Return t
                Dim kinds As New List(Of XLDataType)
                For c = 1 To used.ColumnCount()
                    Dim col = c
                    Dim head = used.Cell(1, c).GetFormattedString().Trim
                    Dim k = Enumerable.Range(2, Math.Min(8, used.RowCount() - 1)).Select(Function(r) used.Cell(r, col)).Where(Function(x) Not x.IsEmpty()) _
                        .GroupBy(Function(x) If(x.DataType = XLDataType.Number OrElse x.DataType = XLDataType.DateTime, x.DataType, XLDataType.Text)) _
                        .OrderByDescending(Function(g) g.Count()).Select(Function(g) g.Key).DefaultIfEmpty(XLDataType.Text).First()
                    kinds.Add(k)
                    t.Columns.Add(If(head = "" OrElse t.Columns.Contains(head), "F" & c, head), If(k = XLDataType.Number, GetType(Double), If(k = XLDataType.DateTime, GetType(Date), GetType(String))))
                Next
                For r = 2 To used.RowCount()
                    Dim row = t.NewRow()
                    For c = 1 To kinds.Count
                        Dim x = used.Cell(r, c)
                        Dim k = If(x.DataType = XLDataType.Number OrElse x.DataType = XLDataType.DateTime, x.DataType, XLDataType.Text)
                        If x.IsEmpty() OrElse k <> kinds(c - 1) Then
                            row(c - 1) = DBNull.Value
                        Else
                            row(c - 1) = If(k = XLDataType.Number, x.GetDouble(), If(k = XLDataType.DateTime, CObj(x.GetDateTime()), x.GetFormattedString()))
                        End If
                    Next
                    t.Rows.Add(row)
                Next
            End Using
            Return t
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' On an Excel or closed connection Sqlite is Nothing, so this throws
        ''' NullReferenceException, where OleDbConnection throws InvalidOperationException.
        ''' </summary>
        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored and SQLite's own level applies, while
        ''' OleDbConnection passes the requested level to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

    End Class

    ' A transaction on the SQLite connection: every command run on that connection takes part in it.
    Friend Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _sqlite As SqliteTransaction

        Friend Sub New(connection As OleDbConnection)
            _connection = connection
            _sqlite = connection.Sqlite.BeginTransaction()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _sqlite.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            _sqlite.Commit()
        End Sub

        Public Overrides Sub Rollback()
            _sqlite.Rollback()
        End Sub
    End Class

End Namespace
