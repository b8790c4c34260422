' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. A connection opens the one SQLite database file that the
' Jet connection string's Data Source names, through Mono.Data.Sqlite.

Imports System
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A connection to the database named by "Provider=...;Data Source=&lt;path&gt;;Jet OLEDB:Database
    ''' Password=...". Only Data Source is used: "\" is read as "/", a relative path is taken from
    ''' the program folder, and a file or folder whose name differs only in case is found. A missing
    ''' database file is created from the schema script Data/schema.sql beside the program.
    ''' </summary>
    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        ''' <summary>The schema script, relative to the program folder.</summary>
        Friend Const SchemaScript As String = "Data/schema.sql"

        Private _connectionString As String = ""
        Private _inner As SqliteConnection
        Private _dataSource As String = ""
        Private _transaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Keys separated by ";"; a key given twice keeps its last value.</summary>
        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If _inner IsNot Nothing Then
                    Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                End If
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>The database file (resolved once the connection has been opened).</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                If _inner IsNot Nothing Then Return _dataSource
                Dim value As String = Nothing
                Keys().TryGetValue("data source", value)
                Return If(value, "")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(_inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If _inner IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim source As String = Nothing
            If Not Keys().TryGetValue("data source", source) OrElse source = "" Then
                Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            End If
            Dim dbFile As String = ResolvePath(source)
            Dim create As Boolean = Not File.Exists(dbFile) OrElse New FileInfo(dbFile).Length = 0
            Dim script As String = Nothing
            If create Then
                Dim scriptFile As String = ResolvePath(SchemaScript)
                If Not File.Exists(scriptFile) Then
                    Throw New FileNotFoundException("Could not find file '" & dbFile & "', and no schema script '" & scriptFile & "' to create it from.", dbFile)
                End If
                script = File.ReadAllText(scriptFile)
            End If

            Dim builder As New SqliteConnectionStringBuilder()
            builder.DataSource = dbFile
            Dim cn As New SqliteConnection(builder.ConnectionString)
            cn.Open()
            If script IsNot Nothing Then
                Try
                    Using tx As SqliteTransaction = cn.BeginTransaction()
                        Using cmd As New SqliteCommand(script, cn, tx)
                            cmd.ExecuteNonQuery()
                        End Using
                        tx.Commit()
                    End Using
                Catch
                    cn.Dispose()
                    Throw
                End Try
            End If
            _inner = cn
            _dataSource = dbFile
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _inner Is Nothing Then Return
            _transaction = Nothing
            _inner.Dispose()
            _inner = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return BeginTransaction(IsolationLevel.ReadCommitted)
        End Function

        Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
            Return CType(BeginDbTransaction(isolationLevel), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            If _inner Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            If _transaction IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            If isolationLevel = IsolationLevel.Unspecified Then isolationLevel = IsolationLevel.ReadCommitted
            _transaction = New OleDbTransaction(Me, _inner.BeginTransaction(), isolationLevel)
            Return _transaction
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException("ChangeDatabase")
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The open SQLite connection (Nothing while closed).</summary>
        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        ''' <summary>The transaction begun on this connection and not yet committed or rolled back.</summary>
        Friend ReadOnly Property PendingTransaction As OleDbTransaction
            Get
                Return _transaction
            End Get
        End Property

        Friend Sub TransactionEnded(ByVal transaction As OleDbTransaction)
            If _transaction Is transaction Then _transaction = Nothing
        End Sub

        ''' <summary>The connection string's keys (lower case, trimmed); the last of a repeated key wins.</summary>
        Private Function Keys() As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each part As String In _connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq <= 0 Then Continue For
                Dim value As String = part.Substring(eq + 1).Trim()
                If value.Length >= 2 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then
                    value = value.Substring(1, value.Length - 2)
                End If
                result(part.Substring(0, eq).Trim().ToLowerInvariant()) = value
            Next
            Return result
        End Function

        ''' <summary>
        ''' A Windows-style path as a file here: "\" read as "/", relative to the program folder, each
        ''' part that does not exist as written matched case-insensitively in its folder.
        ''' </summary>
        Friend Shared Function ResolvePath(ByVal source As String) As String
            Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
            Dim p As String = source.Replace("|DataDirectory|", baseDir).Replace("\"c, "/"c)
            If Not Path.IsPathRooted(p) Then p = Path.Combine(baseDir, p)
            p = Path.GetFullPath(p)
            If File.Exists(p) OrElse Directory.Exists(p) Then Return p

            Dim parts As String() = p.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim current As String = "/"
            For i As Integer = 0 To parts.Length - 1
                Dim candidate As String = Path.Combine(current, parts(i))
                If Not File.Exists(candidate) AndAlso Not Directory.Exists(candidate) AndAlso Directory.Exists(current) Then
                    For Each entry As String In Directory.GetFileSystemEntries(current)
                        If String.Equals(Path.GetFileName(entry), parts(i), StringComparison.OrdinalIgnoreCase) Then
                            candidate = entry
                            Exit For
                        End If
                    Next
                End If
                current = candidate
            Next
            Return current
        End Function

    End Class

End Namespace
