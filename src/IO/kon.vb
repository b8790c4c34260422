Imports System.Data.OleDb

Namespace IO
    ''' <summary>
    ''' Hands out connections on the program's connection string.
    ''' </summary>
    Public Class kon
        Public Shared Function getAccess() As OleDbConnection
            Return New OleDbConnection(Constanta.cConStr)
        End Function
    End Class
End Namespace
