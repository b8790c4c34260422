' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. A command runs its Jet SQL, translated by JetSql, on the
' connection's SQLite database.

Imports System
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' One SQL statement in Jet's dialect with positional ? parameters (their names are ignored; the
    ''' n-th parameter fills the n-th ?).
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _commandText As String = ""
        Private _commandTimeout As Integer = 30
        Private _commandType As CommandType = CommandType.Text
        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _updatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Private _designTimeVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The setter takes any value, including a negative one, where OleDbCommand throws
        ''' ArgumentException.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
            Get
                Return _commandTimeout
            End Get
            Set(ByVal value As Integer)
                _commandTimeout = value
            End Set
        End Property

        ''' <summary>Only Text is run; the program sets nothing else.</summary>
        Public Overrides Property CommandType As CommandType
            Get
                Return _commandType
            End Get
            Set(ByVal value As CommandType)
                _commandType = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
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

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = CType(value, OleDbTransaction)
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _designTimeVisible
            End Get
            Set(ByVal value As Boolean)
                _designTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _updatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                _updatedRowSource = value
            End Set
        End Property

        ''' <summary>
        ''' Cancel does nothing in this stub, while OleDbCommand.Cancel asks the provider to stop a
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing here and never checks the connection, while OleDbCommand.Prepare
        ''' prepares the statement on the data source and throws if the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite("ExecuteNonQuery")
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>The first column of the first row; Nothing when there is no row.</summary>
        Public Overrides Function ExecuteScalar() As Object
            Using reader As OleDbDataReader = RunReader(CommandBehavior.Default, "ExecuteScalar")
                If reader.FieldCount > 0 AndAlso reader.Read() Then Return reader.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return RunReader(CommandBehavior.Default, "ExecuteReader")
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return RunReader(behavior, "ExecuteReader")
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return RunReader(behavior, "ExecuteReader")
        End Function

        Private Function RunReader(ByVal behavior As CommandBehavior, ByVal method As String) As OleDbDataReader
            Dim result As OleDbDataReader
            Using cmd As SqliteCommand = ToSqlite(method)
                result = New OleDbDataReader(cmd.ExecuteReader())
            End Using
            ' Here the connection is closed as soon as the reader is built, whereas OleDb with
            ' CloseConnection closes it only when the returned reader is closed.
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then _connection.Close()
            Return result
        End Function

        ''' <summary>The SQLite command for the translated text, with the first n parameters bound.</summary>
        Private Function ToSqlite(ByVal method As String) As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            If _connection.Inner Is Nothing Then
                Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim pending As OleDbTransaction = _connection.PendingTransaction
            If pending IsNot Nothing AndAlso _transaction IsNot pending Then
                Throw New InvalidOperationException(method & " requires the command to have a transaction when the connection assigned to the command is in a pending local transaction.  The Transaction property of the command has not been initialized.")
            End If

            Dim markers As Integer
            Dim text As String = JetSql.Translate(_commandText, markers)
            ' Too few parameters raise InvalidOperationException in this stub; real Jet reports
            ' this message as an OleDbException.
            If markers > _parameters.Count Then
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If
            Dim cmd As New SqliteCommand(text, _connection.Inner)
            If pending IsNot Nothing Then cmd.Transaction = pending.Inner
            cmd.CommandTimeout = _commandTimeout
            For i As Integer = 0 To markers - 1
                cmd.Parameters.Add(New SqliteParameter("@p" & i.ToString(Globalization.CultureInfo.InvariantCulture), JetSql.ToSqliteValue(_parameters(i))))
            Next
            Return cmd
        End Function

    End Class

End Namespace
