' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter(Collection), OleDbType and OleDbDataAdapter
' (ACE OLEDB provider, not to be had here): commands run on the connection's SQLite database after
' AccessSql has translated the Access SQL; parameters bind by position, as in OLE DB. On an excel
' connection a command reads the sheet it names.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Enum OleDbType
        [Date] = 7
    End Enum

    Friend Class OleDbParameter
        Inherits DbParameter

        Friend DateTyped As Boolean

        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub

        ' The value handed to SQLite: dates as julian day numbers (see AccessSql), a Date-typed
        ' parameter's text as a date. As in OLE DB, Nothing is no value at all (DBNull is NULL).
        Friend Function SqliteValue() As Object
            Dim v = Value
            If v Is Nothing Then Throw New InvalidOperationException("Parameter " & ParameterName & " has no default value.")
            If DateTyped AndAlso TypeOf v Is String Then v = AccessSql.ParseDate(CStr(v), Globalization.CultureInfo.CurrentCulture)
            If TypeOf v Is Date Then Return AccessSql.Julian(CDate(v))
            Return v
        End Function
    End Class

    Friend Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            _items.Add(p)
            Return p
        End Function

        ''' <summary>
        ''' Only whether the type is Date is kept, so that SqliteValue reads text as a date; any
        ''' other type does nothing here, whereas in OLE DB the OleDbType sets the type of the
        ''' value.
        ''' </summary>
        Public Overloads Function Add(parameterName As String, dataType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .DateTyped = (dataType = OleDbType.Date)}
            _items.Add(p)
            Return p
        End Function

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overloads Overrides Function Add(value As Object) As Integer
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            ' An unknown name makes IndexOf return -1, so List throws ArgumentOutOfRangeException
            ' here, where OleDbParameterCollection throws IndexOutOfRangeException; GetParameter
            ' and SetParameter by name behave the same way.
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Friend Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, Optional connection As OleDbConnection = Nothing)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            ' The transaction is stored but is never handed to SQLite or checked, whereas
            ' OleDbCommand throws InvalidOperationException when it lacks its connection's pending
            ' transaction.
            DbTransaction = transaction
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ' The SQLite command for this one: translated text, parameters by position.
        Private Function ToSqlite() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            ' CommandType is never read, so every command runs as translated SQL text, unlike
            ' OleDbCommand, which also runs stored procedures and TableDirect commands.
            Dim c As New SqliteCommand(AccessSql.Translate(CommandText), _connection.Sqlite) With {.CommandTimeout = CommandTimeout}
            For Each p As OleDbParameter In _parameters
                ' Only Value is bound and Direction is ignored, so output parameters never receive
                ' a value, unlike OLE DB.
                c.Parameters.Add(New SqliteParameter() With {.Value = p.SqliteValue()})
            Next
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = ToSqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using c = ToSqlite()
                Return c.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            ' For Excel only the sheet name is taken from the SQL, so WHERE clauses, column lists
            ' and the behavior flags are ignored, while ACE runs the whole statement.
            If _connection IsNot Nothing AndAlso _connection.IsExcel AndAlso _connection.State = ConnectionState.Open Then Return _connection.ReadSheet(CommandText).CreateDataReader()
            Dim c = ToSqlite()
            _connection.ReaderCommands.Add(c)
            Return c.ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' This is empty here, whereas OleDbCommand prepares the statement on the provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class

End Namespace
