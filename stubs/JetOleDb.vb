' Stand-in for the Microsoft Jet 4.0 OLE DB provider (System.Data.OleDb with
' Provider=Microsoft.Jet.OLEDB.4.0). Mono has no OleDb and there is no COM or Jet here, so the
' .mdb file named in the connection string is an SQLite database, opened through Mono.Data.Sqlite.
' The Jet SQL the program sends is rewritten for SQLite on the way, and only the members the
' program calls are provided.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Double] = 5
        Binary = 128
        [Char] = 129
        DBDate = 133
        VarChar = 200
        VarBinary = 204
    End Enum

    Public Class OleDbConnection
        Implements IDisposable
        Friend Inner As SqliteConnection
        Private ReadOnly Source As String
        Private ReadOnly Password As String

        Public Sub New(connectionString As String)
            Jet.ParseConnectionString(connectionString, Source, Password)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>
        ''' Jet refuses a missing file and a password other than the one the file was created with.
        ''' SQLite has no encryption here, so the password sits in the file's hidden MSysPassword table.
        ''' </summary>
        Public Sub Open()
            SyncLock Me
                If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
                Dim path As String = Jet.LocalPath(Source)
                If Not File.Exists(path) Then Throw New InvalidOperationException("Could not find file '" & Source & "'.")
                Dim connection As New SqliteConnection("Data Source=" & path)
                connection.Open()
                Try
                    Using command As New SqliteCommand("SELECT Pwd FROM MSysPassword", connection)
                        If CStr(command.ExecuteScalar()) <> Password Then Throw New InvalidOperationException("Not a valid password.")
                    End Using
                Catch
                    connection.Close()
                    Throw
                End Try
                Inner = connection
            End SyncLock
        End Sub

        Public Sub Close()
            SyncLock Me
                If Inner IsNot Nothing Then Inner.Close()
                Inner = Nothing
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ''' <summary>A Jet local transaction on the open connection, held by SQLite.</summary>
        Public Function BeginTransaction() As OleDbTransaction
            SyncLock Me
                Return New OleDbTransaction(Inner.BeginTransaction())
            End SyncLock
        End Function

        ''' <summary>
        ''' The user tables, with TABLE_NAME in column 2 as in Jet's schema rowset. SQLite's own tables and
        ''' MSysPassword are left out, as Jet leaves out its system tables.
        ''' </summary>
        Public Function GetSchema(collectionName As String, restrictionValues As String()) As DataTable
            Dim tables As New DataTable("Tables")
            For Each column In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                tables.Columns.Add(column)
            Next
            SyncLock Me
                Using command As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' AND name <> 'MSysPassword' ORDER BY name COLLATE NOCASE", Inner)
                    Using reader = command.ExecuteReader()
                        While reader.Read()
                            tables.Rows.Add(Nothing, Nothing, reader.GetString(0), "TABLE")
                        End While
                    End Using
                End Using
            End SyncLock
            Return tables
        End Function
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(inner As SqliteTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' Jet binds by position, so names are not kept. The declared OleDbType is not kept either: the
    ''' SQLite column's type converts the value on the way in, as Jet does.
    ''' </summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter With {.Value = value}
            Items.Add(parameter)
            Return parameter
        End Function

        Public Function Add(parameterName As String, oleDbType As OleDbType) As OleDbParameter
            Return AddWithValue(parameterName, Nothing)
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return ExecuteReader().RecordsAffected
        End Function

        ''' <summary>
        ''' Runs the statement and reads all its rows, so any number of readers can stay open on one
        ''' connection. When SQLite finds no column of some name, Jet would take that name as one more
        ''' parameter, so the statement is rewritten that way and run again.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            If Connection Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            SyncLock Connection
                If Connection.Inner Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is Closed.")
                Dim nameParameters As New List(Of String)
                Do
                    Dim parameterNames As New List(Of String)
                    Dim sql As String = Jet.ToSqlite(CommandText, nameParameters, parameterNames)
                    If parameterNames.Count > Parameters.Items.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
                    Using command As New SqliteCommand(sql, Connection.Inner)
                        If Transaction IsNot Nothing Then command.Transaction = Transaction.Inner
                        For i As Integer = 0 To parameterNames.Count - 1
                            command.Parameters.Add(New SqliteParameter("@p" & i, Jet.ToSqliteValue(Parameters.Items(i).Value)))
                        Next
                        Try
                            Using reader = command.ExecuteReader()
                                Return New OleDbDataReader(reader)
                            End Using
                        Catch ex As SqliteException
                            Dim missing As Match = Regex.Match(ex.Message, "no such column: (\S+)")
                            If Not missing.Success OrElse nameParameters.Contains(missing.Groups(1).Value.ToLowerInvariant()) Then Throw
                            nameParameters.Add(missing.Groups(1).Value.ToLowerInvariant())
                        End Try
                    End Using
                Loop
            End SyncLock
        End Function

        ''' <summary>With CloseConnection the connection is closed when the reader is, as Jet does.</summary>
        Public Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim reader As OleDbDataReader = ExecuteReader()
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then reader.CloseWith = Connection
            Return reader
        End Function

        ''' <summary>Nothing is held between calls: each run makes and frees its own SQLite command.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Holds the rows read by OleDbCommand.ExecuteReader. Columns keep Jet's types: DateTime as Date,
    ''' DOUBLE as Double, INT and AutoIncrement as Integer, OleObject and Image as Byte(). It is a
    ''' DbDataReader because DataTable.Load takes one, and its members read the rows in memory.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits Common.DbDataReader
        Private ReadOnly Inner As DataTableReader
        Private ReadOnly Affected As Integer
        Friend CloseWith As OleDbConnection

        Friend Sub New(reader As SqliteDataReader)
            Dim rows As New DataTable
            For i As Integer = 0 To reader.FieldCount - 1
                rows.Columns.Add(reader.GetName(i), Jet.ColumnType(reader.GetDataTypeName(i)))
            Next
            While reader.Read()
                Dim values(reader.FieldCount - 1) As Object
                reader.GetValues(values)
                rows.Rows.Add(values)
            End While
            Affected = reader.RecordsAffected
            Inner = rows.CreateDataReader()
        End Sub

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return Affected
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return Inner.Read()
        End Function
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property
        Public Overrides Sub Close()
            Inner.Close()
            If CloseWith IsNot Nothing Then CloseWith.Close()
        End Sub
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return Inner.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return Inner.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return Inner.FieldCount
            End Get
        End Property
        Public Overrides Function NextResult() As Boolean
            Return Inner.NextResult()
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            Return Inner.GetSchemaTable()
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Inner.GetEnumerator()
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return Inner.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return Inner.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return Inner.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return Inner.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return Inner.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(values As Object()) As Integer
            Return Inner.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return Inner.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Inner.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Inner.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Return Inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Inner.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Return Inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Inner.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Inner.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Inner.GetDouble(ordinal)
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Inner.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return Inner.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Inner.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Inner.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Inner.GetInt64(ordinal)
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return Inner.GetString(ordinal)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub Fill(dataTable As DataTable)
            dataTable.Load(SelectCommand.ExecuteReader())
        End Sub
    End Class

    ''' <summary>Connection strings, and Jet SQL and values turned into SQLite's.</summary>
    Friend NotInheritable Class Jet
        Private Shared ReadOnly Token As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|`[^`]*`|\?|@\w+|\w+")
        Private Shared ReadOnly Number As New Regex("^\d+$")

        Friend Shared Sub ParseConnectionString(connectionString As String, ByRef source As String, ByRef password As String)
            For Each part In connectionString.Split(";"c)
                Dim equals As Integer = part.IndexOf("="c)
                If equals < 0 Then Continue For
                Dim key As String = part.Substring(0, equals).Trim()
                If key.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then source = part.Substring(equals + 1).Trim()
                If key.Equals("Jet OLEDB:Database Password", StringComparison.OrdinalIgnoreCase) Then password = part.Substring(equals + 1).Trim()
            Next
        End Sub

        ''' <summary>The program joins folder and file with a backslash. A UNC path (\\host\...) is refused.</summary>
        Friend Shared Function LocalPath(source As String) As String
            If source.StartsWith("\\") Then Throw New InvalidOperationException("The network path '" & source & "' cannot be opened.")
            Return Path.GetFullPath(source.Replace("\"c, "/"c))
        End Function

        ''' <summary>
        ''' Rewrites one Jet statement for SQLite. Placeholders (?, @name, and the names in
        ''' nameParameters) become @p0, @p1... in order of first appearance, one per distinct name,
        ''' listed in parameterNames; in an INSERT only the names after VALUES are taken. Backtick
        ''' and digit-leading names (01Mar) become [bracketed]. Jet's IsNull(x) becomes 'null' = typeof(x),
        ''' as SQLite takes ISNULL only as an operator. In CREATE TABLE, AutoIncrement becomes
        ''' an auto-numbered INTEGER key, text columns compare without case as in Jet, and OleObject
        ''' and Image become BLOB.
        ''' </summary>
        Friend Shared Function ToSqlite(sql As String, nameParameters As List(Of String), parameterNames As List(Of String)) As String
            Dim isInsert As Boolean = Regex.IsMatch(sql, "^\s*insert\b", RegexOptions.IgnoreCase)
            Dim afterValues As Boolean = False
            Dim placeholder = Function(name As String) As String
                                  Dim index As Integer = parameterNames.IndexOf(name)
                                  If name = "?" OrElse index < 0 Then
                                      parameterNames.Add(name)
                                      index = parameterNames.Count - 1
                                  End If
                                  Return "@p" & index
                              End Function
            Dim result As String = Token.Replace(sql,
                Function(m As Match) As String
                    Dim text As String = m.Value
                    If text.StartsWith("'") OrElse Number.IsMatch(text) Then Return text
                    If text = "?" OrElse text.StartsWith("@") Then Return placeholder(text.ToLowerInvariant())
                    Dim quoted As Boolean = text.StartsWith("[") OrElse text.StartsWith("`")
                    Dim name As String = If(quoted, text.Substring(1, text.Length - 2), text)
                    If isInsert AndAlso name.Equals("VALUES", StringComparison.OrdinalIgnoreCase) Then afterValues = True
                    If Not quoted AndAlso name.Equals("IsNull", StringComparison.OrdinalIgnoreCase) Then Return "'null' = typeof"
                    If (afterValues OrElse Not isInsert) AndAlso nameParameters.Contains(name.ToLowerInvariant()) Then Return placeholder(name.ToLowerInvariant())
                    If quoted OrElse Char.IsDigit(name(0)) Then Return "[" & name & "]"
                    Return text
                End Function)
            If Not Regex.IsMatch(result, "^\s*create\s+table\b", RegexOptions.IgnoreCase) Then Return result

            Dim open As Integer = result.IndexOf("("c)
            Dim close As Integer = result.LastIndexOf(")"c)
            Dim columns As New List(Of String)
            Dim depth As Integer = 0
            Dim start As Integer = open + 1
            For i As Integer = open + 1 To close
                If result(i) = "("c Then depth += 1
                If result(i) = ")"c Then depth -= 1
                If (result(i) = ","c AndAlso depth = 0) OrElse i = close Then
                    columns.Add(ColumnDefinition(result.Substring(start, i - start)))
                    start = i + 1
                End If
            Next
            Return result.Substring(0, open + 1) & String.Join(",", columns) & result.Substring(close)
        End Function

        Private Shared Function ColumnDefinition(definition As String) As String
            Dim parts As Match = Regex.Match(definition, "^(\s*\S+\s+)(\w+)(\s*\(\s*\d+\s*\))?(.*)$", RegexOptions.Singleline)
            If Not parts.Success Then Return definition
            Dim rest As String = parts.Groups(4).Value
            Dim type As String = parts.Groups(2).Value & parts.Groups(3).Value
            Select Case parts.Groups(2).Value.ToUpperInvariant()
                Case "AUTOINCREMENT"
                    If Regex.IsMatch(rest, "primary\s+key", RegexOptions.IgnoreCase) Then
                        type = "INTEGER"
                        rest = Regex.Replace(rest, "primary\s+key", "PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                    Else
                        type = "INTEGER PRIMARY KEY AUTOINCREMENT"
                    End If
                Case "VARCHAR", "TEXT"
                    type &= " COLLATE NOCASE"
                Case "OLEOBJECT", "IMAGE"
                    type = "BLOB"
            End Select
            Return parts.Groups(1).Value & type & rest
        End Function

        ''' <summary>Dates are stored as yyyy-MM-dd HH:mm:ss text, which sorts and compares as dates.</summary>
        Friend Shared Function ToSqliteValue(value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            Return value
        End Function

        Friend Shared Function ColumnType(declaredType As String) As Type
            Dim name As String = If(declaredType, "").ToUpperInvariant()
            If name.Contains("INT") Then Return GetType(Integer)
            If name.Contains("CHAR") OrElse name.Contains("TEXT") Then Return GetType(String)
            If name.Contains("DATE") Then Return GetType(Date)
            If name.Contains("DOUB") OrElse name.Contains("REAL") Then Return GetType(Double)
            If name.Contains("BLOB") Then Return GetType(Byte())
            Return GetType(Object)
        End Function
    End Class

End Namespace
