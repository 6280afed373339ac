' Stands in for the Jet 4.0 OLE DB provider (System.Data.OleDb): the .mdb named by Data Source is a SQLite file, used through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        [Date] = 7
        [Boolean] = 11
        WChar = 130
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String
        Friend Db As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetValue))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Regex.Match(_connectionString, "Data\s*Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' Fixed even while closed; OleDbConnection asks the provider and throws
                ' InvalidOperationException when the connection is closed.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If Db IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file = IO.Path.Combine(Environment.CurrentDirectory, DataSource.Replace("\"c, "/"c))
            If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Could not find file '" & DataSource & "'.", file)
            Dim sqlite As New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
            sqlite.Open()
            Db = sqlite
            ' Yes/No and Date/Time columns take what is written into them the way Jet converts it.
            Dim triggers As New List(Of String)
            Using c = Db.CreateCommand()
                ' One row per table that has BOOLEAN or DATETIME columns, with its SET list, e.g.
                ' [a]=JETVALUE('BOOLEAN',[a]),[b]=JETVALUE('DATETIME',[b]); each such table gets
                ' an INSERT and an UPDATE temp trigger that rewrites the new row, and temp
                ' triggers last only as long as this SQLite connection, so each Open makes them
                ' again.
                c.CommandText = "SELECT m.name, group_concat('[' || p.name || ']=JETVALUE(''' || upper(p.type) || ''',[' || p.name || '])') FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type='table' AND upper(p.type) IN ('BOOLEAN','DATETIME') GROUP BY m.name"
                Using r = c.ExecuteReader()
                    While r.Read()
                        For Each e In {"INSERT", "UPDATE"}
                            triggers.Add(String.Format("CREATE TEMP TRIGGER [jet_{0}_{1}] AFTER {0} ON [{1}] BEGIN UPDATE [{1}] SET {2} WHERE rowid=NEW.rowid; END", e, r.GetString(0), r.GetString(1)))
                        Next
                    End While
                End Using
                For Each t In triggers
                    c.CommandText = t
                    c.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Public Overrides Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' Ignores isolationLevel, and on a closed connection fails with NullReferenceException
            ' on Db rather than OleDbConnection's InvalidOperationException.
            Return New OleDbTransaction(Me, Db.BeginTransaction())
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function
    End Class

    Public Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _tx As SqliteTransaction

        Friend Sub New(connection As OleDbConnection, tx As SqliteTransaction)
            _connection = connection
            _tx = tx
        End Sub

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _tx.IsolationLevel
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides Sub Commit()
            _tx.Commit()
        End Sub

        Public Overrides Sub Rollback()
            _tx.Rollback()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tx.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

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
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = CType(value, OleDbTransaction)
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

        ''' <summary>
        ''' Both do nothing; OleDbCommand's Cancel tries to stop a running command and its Prepare
        ''' compiles the statement on the provider.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = ToSqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteReader()
                Return If(r.Read(), r.GetValue(0), Nothing)
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim r = ToSqlite().ExecuteReader(behavior)
            Return New OleDbDataReader(r, ColumnTypes(r))
        End Function

        Private Function ToSqlite() As SqliteCommand
            If _connection Is Nothing OrElse _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            End If
            ' Transaction, CommandType and CommandTimeout are not passed to the SQLite command;
            ' OleDbCommand throws InvalidOperationException when its connection has a pending
            ' transaction that Transaction does not name.
            Dim c = _connection.Db.CreateCommand()
            c.CommandText = Translate(CommandText)
            For Each p As OleDbParameter In _parameters
                c.Parameters.Add(ToSqliteParameter(p))
            Next
            Return c
        End Function

        ' Jet SQL that SQLite reads otherwise: Left(x,n).
        Friend Overridable Function Translate(sql As String) As String
            ' Only a first argument with no comma or parenthesis is rewritten: Left(x, 2) becomes
            ' substr(x,1, 2), while Left(Trim(x),2) reaches SQLite unchanged, and SQLite has no
            ' Left function.
            Return Regex.Replace(sql, "\bLeft\s*\(\s*([^,()]+?)\s*,", "substr($1,1,", RegexOptions.IgnoreCase)
        End Function

        ' "?" marks are bound by position; names are not looked at.
        Friend Overridable Function ToSqliteParameter(p As OleDbParameter) As SqliteParameter
            ' Name, DbType, Size and Direction are dropped, so an output parameter never gets a
            ' value back.
            Return New SqliteParameter() With {.Value = JetValue.ToStored(p.Value)}
        End Function

        ' INTEGER columns come back as Int32, BOOLEAN as Boolean, DATETIME (also under Max/Min) as DateTime.
        Friend Overridable Function ColumnTypes(r As SqliteDataReader) As Type()
            Dim types(r.FieldCount - 1) As Type
            For i = 0 To r.FieldCount - 1
                Dim decl = r.GetDataTypeName(i)
                If decl = "" Then decl = AggregateType(r.GetName(i))
                Select Case decl.ToUpperInvariant()
                    Case "INTEGER" : types(i) = GetType(Integer)
                    Case "BOOLEAN" : types(i) = GetType(Boolean)
                    Case "DATETIME" : types(i) = GetType(Date)
                End Select
            Next
            Return types
        End Function

        Private Function AggregateType(name As String) As String
            Dim m = Regex.Match(CommandText, "\b(?:Max|Min)\s*\(\s*(?:\[?([^\s\[\]().,]+)\]?\.)?\[?([^\s\[\]().,]+)\]?\s*\)\s+AS\s+\[?" & Regex.Escape(name) & "\b", RegexOptions.IgnoreCase)
            If Not m.Success Then Return ""
            Dim table = If(m.Groups(1).Success, m.Groups(1).Value, Regex.Match(CommandText, "\bFROM\s+\[?([^\s\[\]();,]+)", RegexOptions.IgnoreCase).Groups(1).Value)
            Using c = _connection.Db.CreateCommand()
                c.CommandText = "SELECT type FROM pragma_table_info(?) WHERE name=?"
                c.Parameters.Add(New SqliteParameter() With {.Value = table})
                c.Parameters.Add(New SqliteParameter() With {.Value = m.Groups(2).Value})
                Return Convert.ToString(c.ExecuteScalar())
            End Using
        End Function
    End Class

    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _r As SqliteDataReader
        Private ReadOnly _types As Type()

        Friend Sub New(r As SqliteDataReader, types As Type())
            _r = r
            _types = types
        End Sub

        Public Overrides Function GetValue(ordinal As Integer) As Object
            ' Declared types other than the three keep SQLite's own value, e.g. a TEXT column's
            ' String; a DATETIME string '10:30:00' comes back through ToDate as 1899-12-30 10:30.
            If _types(ordinal) Is Nothing OrElse _r.IsDBNull(ordinal) Then Return _r.GetValue(ordinal)
            If _types(ordinal) Is GetType(Date) Then Return JetValue.ToDate(_r.GetString(ordinal))
            Return Convert.ChangeType(_r.GetValue(ordinal), _types(ordinal))
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return If(_types(ordinal), _r.GetFieldType(ordinal))
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _r.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _r.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _r.RecordsAffected
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return _r.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return _r.NextResult()
        End Function

        Public Overrides Sub Close()
            _r.Close()
        End Sub

        ''' <summary>
        ''' Built by SqliteDataReader without _types, so its DataType column can differ from
        ''' GetFieldType.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Return _r.GetSchemaTable()
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _r.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _r.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _r.IsDBNull(ordinal)
        End Function

        ''' <summary>
        ''' These convert through GetValue, so GetInt32 on a Double column rounds; OleDbDataReader's
        ''' typed getters throw InvalidCastException when the column's type differs.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Return _r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

    Public Class OleDbDataAdapter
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
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' dataType, precision and scale are ignored; OleDbParameter keeps them as OleDbType,
        ''' Precision and Scale.
        ''' </summary>
        Public Sub New(name As String, dataType As OleDbType, size As Integer, direction As ParameterDirection, precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, sourceColumnNullMapping As Boolean, value As Object)
            ParameterName = name
            Me.Size = size
            Me.Direction = direction
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, direction As ParameterDirection, isNullable As Boolean, precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, value As Object)
            Me.New(name, dataType, size, direction, precision, scale, sourceColumn, sourceVersion, False, value)
            Me.IsNullable = isNullable
        End Sub

        ''' <summary>
        ''' Stays String unless set; OleDbParameter infers its type from Value.
        ''' </summary>
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        ''' <summary>
        ''' Accepts Nothing and duplicates; OleDbParameterCollection throws ArgumentNullException
        ''' for Nothing and ArgumentException for a parameter already in a collection.
        ''' </summary>
        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Public Overloads Overrides Function Add(value As Object) As Integer
            Add(CType(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each p In values
                Add(p)
            Next
        End Sub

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

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    ' JETVALUE(type, value): what Jet stores when a value is written into a Yes/No (BOOLEAN) or Date/Time (DATETIME) column.
    ' Booleans are stored 0/1; times alone as 'HH:MM:SS' (read back on 1899-12-30), other dates as 'yyyy-MM-dd HH:MM:SS'.
    <SqliteFunction(Name:="JETVALUE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetValue
        Inherits SqliteFunction

        ''' <summary>
        ''' BOOLEAN: text 'True' gives 1, a Long 5 gives 1, other text such as 'Yes' is kept as
        ''' written; DATETIME: blank text gives NULL, '10:30' parses onto day 0001-01-01 and is
        ''' stored '10:30:00', and unparsable text or non-text values stay as written.
        ''' </summary>
        Public Overrides Function Invoke(args() As Object) As Object
            Dim s = TryCast(args(1), String)
            If CStr(args(0)) = "BOOLEAN" Then
                Dim b As Boolean
                If s IsNot Nothing Then Return If(Boolean.TryParse(s, b), ToStored(b), s)
                If TypeOf args(1) Is Long Then Return ToStored(CLng(args(1)) <> 0)
                Return args(1)
            End If
            If s Is Nothing Then Return args(1)
            If s.Trim() = "" Then Return DBNull.Value
            Dim d As Date
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) Then Return ToStored(d)
            Return s
        End Function

        Friend Shared Function ToStored(value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                ' Date.MinValue's day is what a time parsed alone gets; 1899-12-30 is the day
                ' ToDate gives times back on, so a time read and written again stays 'HH:mm:ss'.
                If d.Date = Date.MinValue OrElse d.Date = New Date(1899, 12, 30) Then Return d.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
                Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return value
        End Function

        Friend Shared Function ToDate(s As String) As Date
            Dim d = Date.Parse(s, CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault)
            If d.Date = Date.MinValue Then Return New Date(1899, 12, 30) + d.TimeOfDay
            Return d
        End Function
    End Class

End Namespace
