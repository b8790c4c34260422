' Gets an OLE DB connection from kon.getAccess and keeps it in a field, so getConnection returns
' Nothing until Connect has succeeded.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace IO
    ''' <summary>
    ''' Connect koneksi ke Access
    ''' </summary>
    Public Class DatabaseSMS

        Private _MyOleDb As OleDbConnection

        Public Function Connect() As OleDbConnection
            Try
                _MyOleDb = kon.getAccess()
                Return _MyOleDb
            Catch ex As Exception
                ' On failure the error appears in a message box and Nothing is returned, so
                ' callers must check for Nothing.
                MsgBox(ex.Message)
                Return Nothing
            End Try
        End Function
        Function getConnection() As OleDbConnection
            Return _MyOleDb
        End Function
    End Class
End Namespace
