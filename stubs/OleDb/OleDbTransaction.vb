' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. A transaction is a SQLite transaction on the
' connection's database.

Imports System
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The transaction OleDbConnection.BeginTransaction starts; Commit or Rollback ends it.</summary>
    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private _connection As OleDbConnection
        Private _inner As SqliteTransaction
        Private ReadOnly _isolationLevel As IsolationLevel

        Friend Sub New(ByVal connection As OleDbConnection, ByVal inner As SqliteTransaction, ByVal isolationLevel As IsolationLevel)
            _connection = connection
            _inner = inner
            _isolationLevel = isolationLevel
        End Sub

        ''' <summary>The connection; Nothing once the transaction has ended.</summary>
        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _isolationLevel
            End Get
        End Property

        Friend ReadOnly Property Inner As SqliteTransaction
            Get
                Return _inner
            End Get
        End Property

        Public Overrides Sub Commit()
            If _inner Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            _inner.Commit()
            Finish()
        End Sub

        Public Overrides Sub Rollback()
            If _inner Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            _inner.Rollback()
            Finish()
        End Sub

        Private Sub Finish()
            _inner.Dispose()
            _inner = Nothing
            _connection.TransactionEnded(Me)
            _connection = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _inner IsNot Nothing Then
                ' Ending a transaction without Commit rolls it back, as Jet does.
                If _connection.Inner IsNot Nothing Then _inner.Rollback()
                Finish()
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
