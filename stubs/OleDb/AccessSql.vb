' Part of the System.Data.OleDb stand-in (ACE OLEDB on SQLite): what the catalog's Access SQL needs and
' SQLite lacks. Dates are kept as julian day numbers (Mono.Data.Sqlite DateTimeFormat=JulianDay), so they
' compare and add days as Access dates do ([kuplen]+[actual]*365>Date()). Access functions are SQLite
' functions; the text is changed only for #date# literals, a bare Now, DELETE *, TOP n, [table.field],
' @name parameters and COUNTER/AUTOINCREMENT column types.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class AccessSql

        Private Shared _registered As Boolean
        Private Shared ReadOnly Tokens As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|#(?<date>[^#']+)#|(?<param>@\w+)|\b(?<now>Now)\b(?!\s*\()|\b(?<del>DELETE\s+\*\s*)FROM\b|\bSELECT\s+(?<top>TOP\s+(?<n>\d+)\s+)|(?<!\bKEY)\s(?<counter>COUNTER|AUTOINCREMENT)\b(?:\s*\(\s*\d+\s*,\s*\d+\s*\))?(?:\s+PRIMARY\s+KEY)?", RegexOptions.IgnoreCase)

        Friend Shared Function Translate(sql As String) As String
            Dim limit As String = Nothing
            Dim s = Tokens.Replace(sql, Function(m)
                                            If m.Groups("date").Success Then Return Julian(ParseDate(m.Groups("date").Value, CultureInfo.InvariantCulture)).ToString("R", CultureInfo.InvariantCulture)
                                            If m.Groups("param").Success Then Return "?"
                                            If m.Groups("now").Success Then Return "Now()"
                                            If m.Groups("del").Success Then Return "DELETE FROM"
                                            If m.Groups("top").Success Then limit = " LIMIT " & m.Groups("n").Value : Return "SELECT "
                                            If m.Groups("counter").Success Then Return " INTEGER PRIMARY KEY AUTOINCREMENT"
                                            If m.Value.StartsWith("[") Then Return m.Value.Replace(".", "].[")
                                            Return m.Value
                                        End Function)
            Return If(limit Is Nothing, s, s.TrimEnd(" "c, ";"c, ControlChars.Cr, ControlChars.Lf) & limit)
        End Function

        Friend Shared Function Julian(d As Date) As Double
            Return d.ToOADate() + 2415018.5
        End Function

        ' #...# literals are read month first, as Access does, then day first when that fails; CDate text
        ' is read as the current culture writes it.
        Friend Shared Function ParseDate(s As String, first As IFormatProvider) As Date
            Dim d As Date
            If Date.TryParse(s, first, DateTimeStyles.AllowWhiteSpaces, d) OrElse Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            Return Date.ParseExact(s.Trim, {"d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "d.M.yyyy", "d.M.yyyy H:mm:ss", "d.M.yyyy H:mm"}, CultureInfo.InvariantCulture, DateTimeStyles.None)
        End Function

        Friend Shared Sub RegisterFunctions()
            If _registered Then Return
            For Each t In {GetType(AccessNow), GetType(AccessDate), GetType(AccessCDate), GetType(AccessCNum)}
                SqliteFunction.RegisterFunction(t)
            Next
            _registered = True
        End Sub

    End Class

    <SqliteFunction(Name:="NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class AccessNow
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessSql.Julian(Date.Now)
        End Function
    End Class

    <SqliteFunction(Name:="DATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class AccessDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessSql.Julian(Date.Today)
        End Function
    End Class

    ' CDate: text as the current culture reads it; numbers are dates already.
    <SqliteFunction(Name:="CDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessCDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim s = TryCast(args(0), String)
            If s Is Nothing Then Return args(0)
            Dim n As Double
            If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return n
            Try
                Return AccessSql.Julian(AccessSql.ParseDate(s, CultureInfo.CurrentCulture))
            Catch ex As FormatException
                Return New FormatException("Data type mismatch in criteria expression.")
            End Try
        End Function
    End Class

    ' CNUM: text in a number column, read as the current culture writes numbers ("8250,50"); other text stays.
    <SqliteFunction(Name:="CNUM", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessCNum
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim n As Double
            If TypeOf args(0) Is String AndAlso Double.TryParse(CStr(args(0)), NumberStyles.Any, CultureInfo.CurrentCulture, n) Then Return n
            Return args(0)
        End Function
    End Class

End Namespace
