Imports System.IO

''' <summary>
''' A fresh working database for each test class: points the program's connection string at a new
''' folder, where the OleDb stand-in creates the database from the shipped schema, and runs SQL
''' through the program's own connection (kon.getAccess).
''' </summary>
Public Class FreshDatabase
    Public ReadOnly Folder As String

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "teldarel-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        TeldaRel.Constanta.cDataPath = Folder & "\"
        TeldaRel.Constanta.cConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Folder & "\dbALL.MDB"
    End Sub

    Public Function Exec(sql As String, ParamArray values() As Object) As Integer
        Return Run(sql, values, Function(cm) cm.ExecuteNonQuery())
    End Function

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Return Run(sql, values, Function(cm) cm.ExecuteScalar())
    End Function

    Private Function Run(sql As String, values() As Object, execute As Func(Of Common.DbCommand, Object)) As Object
        Using cn = TeldaRel.IO.kon.getAccess()
            cn.Open()
            Using cm = cn.CreateCommand()
                cm.CommandText = sql
                For Each v In values
                    Dim p = cm.CreateParameter()
                    p.Value = v
                    cm.Parameters.Add(p)
                Next
                Return execute(cm)
            End Using
        End Using
    End Function

    Public Function Column(sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using cn = TeldaRel.IO.kon.getAccess()
            cn.Open()
            Using cm = cn.CreateCommand()
                cm.CommandText = sql
                Using rd = cm.ExecuteReader()
                    While rd.Read()
                        result.Add(rd.GetValue(0).ToString())
                    End While
                End Using
            End Using
        End Using
        Return result
    End Function
End Class
