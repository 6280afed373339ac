' Stands in for SQL Server (System.Data.SqlClient) as Calendar1 uses it: its T-SQL runs in SQLite on the file that the
' connection string names, with DATEADD, CONVERT, YEAR and MONTH as functions and + joining strings.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Inherits OleDbConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(TSqlDateAdd))
            SqliteFunction.RegisterFunction(GetType(TSqlConvert))
            SqliteFunction.RegisterFunction(GetType(TSqlYear))
            SqliteFunction.RegisterFunction(GetType(TSqlMonth))
        End Sub

        Public Sub New(connectionString As String)
            MyBase.New(connectionString)
        End Sub
    End Class

    Public Class SqlDataAdapter
        Inherits OleDbDataAdapter

        Public Sub New(selectCommandText As String, selectConnection As SqlConnection)
            MyBase.New(New SqlCommand(selectCommandText, selectConnection))
        End Sub
    End Class

    Public Class SqlCommand
        Inherits OleDbCommand

        Public Sub New(cmdText As String, connection As SqlConnection)
            MyBase.New(cmdText, connection)
        End Sub

        Friend Overrides Function Translate(sql As String) As String
            sql = Regex.Replace(sql, "\b(DATEADD|CONVERT)\s*\(\s*(\w+)\s*,", "$1('$2',", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "'[^']*'|\+", Function(m) If(m.Value = "+", "||", m.Value))
        End Function

        Friend Overrides Function ToSqliteParameter(p As OleDbParameter) As SqliteParameter
            Return New SqliteParameter(p.ParameterName, p.Value)
        End Function

        ' The type SQL Server gives each selected expression, from its outer function.
        Friend Overrides Function ColumnTypes(r As SqliteDataReader) As Type()
            Dim items As New List(Of String)
            Dim s = Regex.Replace(CommandText, "^\s*SELECT\s+", "", RegexOptions.IgnoreCase)
            Dim depth = 0, start = 0
            For i = 0 To s.Length - 1
                If s(i) = "("c Then depth += 1
                If s(i) = ")"c Then depth -= 1
                If s(i) = ","c AndAlso depth = 0 Then
                    items.Add(s.Substring(start, i - start))
                    start = i + 1
                End If
            Next
            items.Add(s.Substring(start))
            Dim types(r.FieldCount - 1) As Type
            For i = 0 To Math.Min(r.FieldCount, items.Count) - 1
                Dim m = Regex.Match(items(i), "^\s*(\w+)\s*\(\s*(\w*)")
                Select Case m.Groups(1).Value.ToUpperInvariant()
                    Case "DATEADD" : types(i) = GetType(Date)
                    Case "YEAR", "MONTH" : types(i) = GetType(Integer)
                    Case "CONVERT" : types(i) = If(m.Groups(2).Value.ToLowerInvariant().StartsWith("date"), GetType(Date), GetType(String))
                End Select
            Next
            Return types
        End Function

        Friend Shared Function ToDate(value As Object) As Date
            Return Date.Parse(Regex.Replace(CStr(value), "\s*[/.-]\s*", "/"), CultureInfo.CurrentCulture)
        End Function

        Friend Shared Function ToText(d As Date) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

    <SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlDateAdd
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim d = SqlCommand.ToDate(args(2))
            ' Only the day and month dateparts change the date here; any other datepart returns
            ' the date unchanged, whereas SQL Server also accepts year, week, hour and others.
            Select Case CStr(args(0)).ToLowerInvariant()
                Case "day" : d = d.AddDays(CDbl(args(1)))
                Case "month" : d = d.AddMonths(CInt(args(1)))
            End Select
            Return SqlCommand.ToText(d)
        End Function
    End Class

    <SqliteFunction(Name:="CONVERT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlConvert
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            If CStr(args(0)).ToLowerInvariant() = "date" Then Return SqlCommand.ToText(SqlCommand.ToDate(args(1)).Date)
            ' Any target other than date yields the value as invariant text, whereas SQL Server
            ' converts to the named type and takes an optional style argument, which this
            ' two-argument function does not accept.
            Return Convert.ToString(args(1), CultureInfo.InvariantCulture)
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlYear
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return SqlCommand.ToDate(args(0)).Year
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class TSqlMonth
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return SqlCommand.ToDate(args(0)).Month
        End Function
    End Class

End Namespace
