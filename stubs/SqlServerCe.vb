' Stand-in for Microsoft SQL Server Compact (System.Data.SqlServerCe), which has no build for Mono
' or Linux. Small working replacement written from the callers in src/: the classes and members the
' code calls, handing on to SQLite through Mono.Data.Sqlite. Connection strings keep their text;
' only Data Source is used. The few SQL Server Compact statements SQLite lacks are translated just
' before execution (see SqlCeCommand.Translate).

Imports System.Collections
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' An open SQLite database named by the connection string's Data Source. Like SQL Server
    ''' Compact, Open refuses a file that does not exist (it never creates one).
    ''' </summary>
    Public Class SqlCeConnection
        Inherits DbConnection

        Private mConnectionString As String = String.Empty
        Private mSqlite As SqliteConnection
        ''' <summary>The transaction that has sent BEGIN to SQLite, if any.</summary>
        Friend mBegunTransaction As SqlCeTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = String.Empty
                mConnectionString = value
            End Set
        End Property

        ''' <summary>
        ''' The Data Source keyword's value; Password, Encrypt, Max Database Size, File Mode and any
        ''' other keyword are accepted and ignored.
        ''' </summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                For Each part As String In mConnectionString.Split(";"c)
                    Dim eq As Integer = part.IndexOf("="c)
                    If eq > 0 Then
                        Dim key As String = part.Substring(0, eq).Replace(" ", "").ToLowerInvariant()
                        If key = "datasource" Then Return part.Substring(eq + 1).Trim().Trim(""""c, "'"c)
                    End If
                Next
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' ServerVersion here reports the version of the SQLite library behind
                ' Mono.Data.Sqlite, not a SQL Server Compact version number as the real
                ' SqlCeConnection does.
                Return If(mSqlite Is Nothing, String.Empty, mSqlite.ServerVersion)
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If mSqlite IsNot Nothing AndAlso mSqlite.State = ConnectionState.Open Then Return ConnectionState.Open
                Return ConnectionState.Closed
            End Get
        End Property

        ''' <summary>The underlying SQLite connection (open while this one is).</summary>
        Friend ReadOnly Property SqliteConnection() As SqliteConnection
            Get
                Return mSqlite
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            If file = String.Empty Then Throw New ArgumentException("The connection string has no Data Source.")
            If Not IO.File.Exists(file) Then
                ' A missing file raises FileNotFoundException in this stub, and failures in later
                ' statements surface as SqliteException, but the real provider reports such errors
                ' as SqlCeException, so a caller that catches only SqlCeException will not catch
                ' them under this stub.
                Throw New IO.FileNotFoundException("The database file cannot be found. Check the path to the database. [ Data Source = " & file & " ]", file)
            End If
            mBegunTransaction = Nothing
            mSqlite = New SqliteConnection("Data Source=" & file & ";Version=3")
            mSqlite.Open()
        End Sub

        ''' <summary>Closing rolls back a transaction left uncommitted.</summary>
        Public Overrides Sub Close()
            If mSqlite IsNot Nothing Then
                mSqlite.Close()
                mSqlite.Dispose()
                mSqlite = Nothing
            End If
            mBegunTransaction = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As SqlCeTransaction
            Return New SqlCeTransaction(Me)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored here and the transaction always reports
        ''' ReadCommitted, whereas the real SqlCeConnection.BeginTransaction(IsolationLevel) honours
        ''' the level passed in.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Public Shadows Function CreateCommand() As SqlCeCommand
            Return New SqlCeCommand(String.Empty, Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>
    ''' SQL Server Compact lets a connection hold several transactions and read outside them; SQLite
    ''' has one per connection. So BEGIN is sent only when a command of this transaction first
    ''' writes: a transaction that only reads (and is never committed) leaves the connection as it
    ''' was. Commit, Rollback and Dispose end what was begun.
    ''' </summary>
    Public Class SqlCeTransaction
        Inherits DbTransaction

        Private mConnection As SqlCeConnection
        Private mBegun As Boolean
        Private mDone As Boolean

        Friend Sub New(ByVal connection As SqlCeConnection)
            If connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open connection.")
            mConnection = connection
        End Sub

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection() As DbConnection
            Get
                Return mConnection
            End Get
        End Property

        ''' <summary>
        ''' Sends BEGIN before this transaction's first write, unless another transaction on the
        ''' connection already has (SQLite then runs the write inside that one).
        ''' </summary>
        Friend Sub EnsureBegun()
            If mDone Then Throw New InvalidOperationException("The transaction has already been committed or rolled back.")
            If mBegun OrElse mConnection.mBegunTransaction IsNot Nothing Then Return
            Run("BEGIN")
            mBegun = True
            mConnection.mBegunTransaction = Me
        End Sub

        Public Overrides Sub Commit()
            If mDone Then Throw New InvalidOperationException("The transaction has already been committed or rolled back.")
            Finish("COMMIT")
        End Sub

        Public Overrides Sub Rollback()
            If mDone Then Throw New InvalidOperationException("The transaction has already been committed or rolled back.")
            Finish("ROLLBACK")
        End Sub

        Private Sub Finish(ByVal sql As String)
            mDone = True
            If Not mBegun Then Return
            mBegun = False
            If mConnection.mBegunTransaction Is Me Then
                mConnection.mBegunTransaction = Nothing
                If mConnection.State = ConnectionState.Open Then Run(sql)
            End If
        End Sub

        Private Sub Run(ByVal sql As String)
            Using cmd As SqliteCommand = mConnection.SqliteConnection.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not mDone Then Finish("ROLLBACK")
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>
    ''' A parameter by name (@name, or the table adapters' @p1…@pN). The SqlDbType given to the
    ''' constructor becomes the DbType SQLite binds with.
    ''' </summary>
    Public Class SqlCeParameter
        Inherits DbParameter

        Private mName As String = String.Empty
        Private mDbType As DbType = DbType.Object
        Private mDbTypeSet As Boolean
        Private mDirection As ParameterDirection = ParameterDirection.Input
        Private mIsNullable As Boolean
        Private mSize As Integer
        Private mSourceColumn As String = String.Empty
        Private mSourceColumnNullMapping As Boolean
        Private mSourceVersion As DataRowVersion = DataRowVersion.Current
        Private mValue As Object

        Friend Sub New()
        End Sub

        Friend Sub New(ByVal parameterName As String, ByVal value As Object)
            mName = parameterName
            mValue = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            mName = parameterName
            ' The precision and scale arguments are accepted but discarded in this stub; the real
            ' SqlCeParameter keeps them in its Precision and Scale properties.
            Me.DbType = ToDbType(dbType)
            mSize = size
            mDirection = direction
            mIsNullable = isNullable
            mSourceColumn = If(sourceColumn, String.Empty)
            mSourceVersion = sourceVersion
            mValue = value
        End Sub

        ''' <summary>
        ''' Only the listed SqlDbType values get their own DbType in this stub, and every other one
        ''' becomes DbType.String, including BigInt, Decimal and UniqueIdentifier; the real
        ''' SqlCeParameter maps each SqlDbType to its matching DbType, for example BigInt to Int64.
        ''' </summary>
        Private Shared Function ToDbType(ByVal type As SqlDbType) As DbType
            Select Case type
                Case SqlDbType.Image : Return DbType.Binary
                Case SqlDbType.Real : Return DbType.Single
                Case SqlDbType.Float : Return DbType.Double
                Case SqlDbType.DateTime : Return DbType.DateTime
                Case SqlDbType.Bit : Return DbType.Boolean
                Case SqlDbType.Int : Return DbType.Int32
                Case SqlDbType.SmallInt : Return DbType.Int16
                Case SqlDbType.TinyInt : Return DbType.Byte
                Case Else : Return DbType.String
            End Select
        End Function

        Public Overrides Property DbType() As DbType
            Get
                Return mDbType
            End Get
            Set(ByVal value As DbType)
                mDbType = value
                mDbTypeSet = True
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            mDbType = DbType.Object
            mDbTypeSet = False
        End Sub

        Public Overrides Property Direction() As ParameterDirection
            Get
                Return mDirection
            End Get
            Set(ByVal value As ParameterDirection)
                mDirection = value
            End Set
        End Property

        Public Overrides Property IsNullable() As Boolean
            Get
                Return mIsNullable
            End Get
            Set(ByVal value As Boolean)
                mIsNullable = value
            End Set
        End Property

        Public Overrides Property ParameterName() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property Size() As Integer
            Get
                Return mSize
            End Get
            Set(ByVal value As Integer)
                mSize = value
            End Set
        End Property

        Public Overrides Property SourceColumn() As String
            Get
                Return mSourceColumn
            End Get
            Set(ByVal value As String)
                mSourceColumn = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping() As Boolean
            Get
                Return mSourceColumnNullMapping
            End Get
            Set(ByVal value As Boolean)
                mSourceColumnNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion() As DataRowVersion
            Get
                Return mSourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                mSourceVersion = value
            End Set
        End Property

        Public Overrides Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal value As Object)
                mValue = value
            End Set
        End Property

        ''' <summary>A SQLite parameter with this one's name and value (Nothing binds as NULL).</summary>
        Friend Function ToSqlite() As SqliteParameter
            Dim value As Object = If(mValue, DBNull.Value)
            Dim p As New SqliteParameter(mName, value)
            If mDbTypeSet AndAlso Not TypeOf value Is DBNull Then p.DbType = mDbType
            Return p
        End Function

    End Class

    Public Class SqlCeParameterCollection
        Inherits DbParameterCollection

        Private mList As New List(Of SqlCeParameter)

        Public Overloads Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
            mList.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Return Add(New SqlCeParameter(parameterName, value))
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return mList(index)
            End Get
            Set(ByVal value As SqlCeParameter)
                mList(index) = value
            End Set
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            mList.Add(CType(value, SqlCeParameter))
            Return mList.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            mList.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(mList, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mList.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return mList(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return mList(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return mList.IndexOf(TryCast(value, SqlCeParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return mList.FindIndex(Function(p) String.Equals(p.ParameterName.TrimStart("@"c), parameterName.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            mList.Insert(index, CType(value, SqlCeParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            mList.Remove(CType(value, SqlCeParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            mList.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            mList.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            mList(index) = CType(value, SqlCeParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            mList(IndexOf(parameterName)) = CType(value, SqlCeParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return CType(mList, ICollection).SyncRoot
            End Get
        End Property

        Friend ReadOnly Property List() As List(Of SqlCeParameter)
            Get
                Return mList
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A statement run on SQLite. Each execution makes a fresh SQLite command from the text (after
    ''' Translate) and the current parameter values.
    ''' </summary>
    Public Class SqlCeCommand
        Inherits DbCommand

        Private mCommandText As String = String.Empty
        Private mCommandType As CommandType = CommandType.Text
        Private mCommandTimeout As Integer = 0
        Private mConnection As SqlCeConnection
        Private mTransaction As SqlCeTransaction
        Private mParameters As New SqlCeParameterCollection
        Private mUpdatedRowSource As UpdateRowSource = UpdateRowSource.None
        Private mDesignTimeVisible As Boolean = True

        ' SELECT column_default / COUNT(column_name) FROM information_schema.columns WHERE TABLE_NAME = 't' AND …
        Private Shared ReadOnly mInformationSchema As New Regex("FROM\s+information_schema\.columns\s+WHERE\s+table_name\s*=\s*'([^']*)'\s+AND\s+", RegexOptions.IgnoreCase)
        ' ALTER TABLE t ALTER COLUMN c SET DEFAULT n
        Private Shared ReadOnly mAlterDefault As New Regex("^\s*ALTER\s+TABLE\s+\[?(\w+)\]?\s+ALTER\s+COLUMN\s+\[?(\w+)\]?\s+SET\s+DEFAULT\s+(.+?)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        ' INT … IDENTITY(1,1) in a column definition
        Private Shared ReadOnly mIdentityInt As New Regex("\bINT\b(?=[^,]*\bIDENTITY\s*\()", RegexOptions.IgnoreCase)
        Private Shared ReadOnly mIdentity As New Regex("\s*\bIDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", RegexOptions.IgnoreCase)
        Private Shared ReadOnly mDefault As New Regex("\bDEFAULT\s+(\([^)]*\)|'(?:[^']|'')*'|[^\s,]+)", RegexOptions.IgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.CommandText = commandText
            mConnection = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return mCommandText
            End Get
            Set(ByVal value As String)
                mCommandText = If(value, String.Empty)
            End Set
        End Property

        Public Overrides Property CommandTimeout() As Integer
            Get
                Return mCommandTimeout
            End Get
            Set(ByVal value As Integer)
                mCommandTimeout = value
            End Set
        End Property

        ''' <summary>
        ''' CommandType is stored but never read, so every execution runs CommandText as SQL text;
        ''' CommandType.TableDirect has no effect here, while the real SqlCeCommand uses it to open
        ''' a table by name.
        ''' </summary>
        Public Overrides Property CommandType() As CommandType
            Get
                Return mCommandType
            End Get
            Set(ByVal value As CommandType)
                mCommandType = value
            End Set
        End Property

        Public Shadows Property Connection() As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As SqlCeConnection)
                mConnection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As DbConnection)
                mConnection = CType(value, SqlCeConnection)
            End Set
        End Property

        Public Shadows Property Transaction() As SqlCeTransaction
            Get
                Return mTransaction
            End Get
            Set(ByVal value As SqlCeTransaction)
                mTransaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return mTransaction
            End Get
            Set(ByVal value As DbTransaction)
                mTransaction = CType(value, SqlCeTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As SqlCeParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Overrides Property DesignTimeVisible() As Boolean
            Get
                Return mDesignTimeVisible
            End Get
            Set(ByVal value As Boolean)
                mDesignTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource() As UpdateRowSource
            Get
                Return mUpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                mUpdatedRowSource = value
            End Set
        End Property

        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing in this stub, but the real SqlCeCommand prepares the statement on
        ''' the open connection.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqlCeParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim alter As Match = mAlterDefault.Match(mCommandText)
            If alter.Success Then
                CheckConnection()
                If mTransaction IsNot Nothing Then mTransaction.EnsureBegun()
                SetColumnDefault(alter.Groups(1).Value, alter.Groups(2).Value, alter.Groups(3).Value)
                Return -1
            End If
            Using cmd As SqliteCommand = MakeSqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = MakeSqliteCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As SqlCeDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), SqlCeDataReader)
        End Function

        ''' <summary>
        ''' Also the data adapter's way in. CommandBehavior.CloseConnection closes this command's
        ''' connection (not only the SQLite one) when the reader closes.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim cmd As SqliteCommand = MakeSqliteCommand()
            Dim closeConnection As SqlCeConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, mConnection, Nothing)
            Return New SqlCeDataReader(cmd, cmd.ExecuteReader(behavior And Not CommandBehavior.CloseConnection), closeConnection)
        End Function

        Private Sub CheckConnection()
            If mConnection Is Nothing Then Throw New InvalidOperationException("The command has no connection.")
            If mConnection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command's connection is not open.")
        End Sub

        ''' <summary>
        ''' A SQLite command for the translated text with the current parameter values. A writing
        ''' statement first begins this command's transaction.
        ''' </summary>
        Private Function MakeSqliteCommand() As SqliteCommand
            CheckConnection()
            Dim sql As String = Translate(mCommandText)
            If mTransaction IsNot Nothing AndAlso Not Regex.IsMatch(sql, "^\s*(SELECT|PRAGMA)\b", RegexOptions.IgnoreCase) Then
                mTransaction.EnsureBegun()
            End If
            Dim cmd As SqliteCommand = mConnection.SqliteConnection.CreateCommand()
            cmd.CommandText = sql
            For Each p As SqlCeParameter In mParameters.List
                cmd.Parameters.Add(p.ToSqlite())
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' SQL Server Compact text in SQLite's words: information_schema.columns becomes
        ''' pragma_table_info (column_default comes back wrapped in parentheses, as SQL Server
        ''' Compact gives it), and INT … IDENTITY(1,1) becomes INTEGER, SQLite's own rising key.
        ''' The types image, nvarchar(n), ntext, bit, float, real and datetime pass as they are:
        ''' Mono.Data.Sqlite reads them back by their declared names (Byte(), String, Boolean,
        ''' Double, Single, Date).
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            Dim schema As Match = mInformationSchema.Match(sql)
            If schema.Success Then
                sql = mInformationSchema.Replace(sql, "FROM pragma_table_info('$1') WHERE ")
                sql = Regex.Replace(sql, "\bcolumn_default\b", "'(' || dflt_value || ')'", RegexOptions.IgnoreCase)
                sql = Regex.Replace(sql, "\bcolumn_name\b", "name", RegexOptions.IgnoreCase)
            End If
            If mIdentity.IsMatch(sql) Then
                sql = mIdentityInt.Replace(sql, "INTEGER")
                sql = mIdentity.Replace(sql, "")
            End If
            Return sql
        End Function

        ''' <summary>
        ''' SQLite cannot alter a column default, so the table's stored CREATE statement is
        ''' rewritten in sqlite_master and the schema version raised, which makes SQLite reread it.
        ''' </summary>
        Private Sub SetColumnDefault(ByVal table As String, ByVal column As String, ByVal value As String)
            Dim sqlite As SqliteConnection = mConnection.SqliteConnection
            Dim createSql As String
            Using cmd As SqliteCommand = sqlite.CreateCommand()
                cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @t COLLATE NOCASE"
                cmd.Parameters.Add(New SqliteParameter("@t", table))
                createSql = TryCast(cmd.ExecuteScalar(), String)
            End Using
            If createSql Is Nothing Then Throw New InvalidOperationException("The specified table does not exist. [ " & table & " ]")

            ' Split the column list at its top-level commas and change the named column's DEFAULT.
            Dim open As Integer = createSql.IndexOf("("c)
            Dim close As Integer = createSql.LastIndexOf(")"c)
            Dim parts As New List(Of String)
            Dim depth As Integer = 0
            Dim quoted As Boolean = False
            Dim start As Integer = open + 1
            For i As Integer = open + 1 To close - 1
                Dim c As Char = createSql(i)
                If c = "'"c Then quoted = Not quoted
                If Not quoted Then
                    If c = "("c Then depth += 1
                    If c = ")"c Then depth -= 1
                    If c = ","c AndAlso depth = 0 Then
                        parts.Add(createSql.Substring(start, i - start))
                        start = i + 1
                    End If
                End If
            Next
            parts.Add(createSql.Substring(start, close - start))

            Dim found As Boolean = False
            For i As Integer = 0 To parts.Count - 1
                Dim name As String = parts(i).Trim().Split(" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf)(0).Trim("["c, "]"c, """"c, "`"c)
                If String.Equals(name, column, StringComparison.OrdinalIgnoreCase) Then
                    If mDefault.IsMatch(parts(i)) Then
                        parts(i) = mDefault.Replace(parts(i), "DEFAULT " & value.Replace("$", "$$"), 1)
                    Else
                        parts(i) = parts(i).TrimEnd() & " DEFAULT " & value
                    End If
                    found = True
                End If
            Next
            If Not found Then Throw New InvalidOperationException("The column name is not valid. [ " & column & " ]")
            Dim newSql As String = createSql.Substring(0, open + 1) & String.Join(",", parts) & createSql.Substring(close)

            Using cmd As SqliteCommand = sqlite.CreateCommand()
                cmd.CommandText = "PRAGMA schema_version"
                Dim version As Long = CLng(cmd.ExecuteScalar())
                cmd.CommandText = "PRAGMA writable_schema = ON"
                cmd.ExecuteNonQuery()
                Try
                    cmd.CommandText = "UPDATE sqlite_master SET sql = @s WHERE type = 'table' AND name = @t COLLATE NOCASE"
                    cmd.Parameters.Add(New SqliteParameter("@s", newSql))
                    cmd.Parameters.Add(New SqliteParameter("@t", table))
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    cmd.CommandText = "PRAGMA schema_version = " & (version + 1).ToString()
                    cmd.ExecuteNonQuery()
                Finally
                    cmd.Parameters.Clear()
                    cmd.CommandText = "PRAGMA writable_schema = OFF"
                    cmd.ExecuteNonQuery()
                End Try
            End Using
        End Sub

    End Class

    ''' <summary>Rows read from SQLite; values come back typed by the columns' declared types.</summary>
    Public Class SqlCeDataReader
        Inherits DbDataReader

        Private mCommand As SqliteCommand
        Private mReader As SqliteDataReader
        Private mCloseConnection As SqlCeConnection

        Friend Sub New(ByVal command As SqliteCommand, ByVal reader As SqliteDataReader, ByVal closeConnection As SqlCeConnection)
            mCommand = command
            mReader = reader
            mCloseConnection = closeConnection
        End Sub

        Public Overrides Sub Close()
            If mReader.IsClosed Then Return
            mReader.Close()
            mCommand.Dispose()
            If mCloseConnection IsNot Nothing Then mCloseConnection.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return mReader.IsClosed
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return mReader.Read()
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return mReader(ordinal)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return mReader.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return mReader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return mReader.RecordsAffected
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return mReader.NextResult()
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return mReader.GetSchemaTable()
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return mReader.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return mReader.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mReader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return mReader.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return mReader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return mReader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return mReader.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return mReader.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return mReader.GetDouble(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return mReader.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return mReader.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return mReader.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return mReader.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return mReader.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return mReader.GetInt64(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return mReader.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return mReader.GetOrdinal(name)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return mReader.GetString(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return mReader.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return mReader.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return mReader.IsDBNull(ordinal)
        End Function

    End Class

    ''' <summary>
    ''' A DbDataAdapter over SqlCeCommand, so typed tables Fill and Update (tables, a DataSet's
    ''' named table, or rows) through the usual ADO.NET machinery and table mappings.
    ''' </summary>
    Public Class SqlCeDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Shadows Property SelectCommand() As SqlCeCommand
            Get
                Return CType(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand() As SqlCeCommand
            Get
                Return CType(MyBase.InsertCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As SqlCeCommand
            Get
                Return CType(MyBase.UpdateCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As SqlCeCommand
            Get
                Return CType(MyBase.DeleteCommand, SqlCeCommand)
            End Get
            Set(ByVal value As SqlCeCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

    End Class

End Namespace
