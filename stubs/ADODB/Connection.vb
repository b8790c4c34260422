' Stand-in for ADODB (ActiveX Data Objects, a COM library): the Connection that TeldaRel's
' General.RefreshLinkedAccessTable opens and hands to ADOX.Catalog. It only keeps its connection
' string; ADOX reads the database that the string's Data Source names.

Namespace ADODB

    Public Class Connection

        Private _open As Boolean

        ''' <summary>Provider=...;Data Source=&lt;database file&gt;;... (only Data Source is used).</summary>
        Public Property ConnectionString As String = ""

        Public Sub Open()
            _open = True
        End Sub

        Public Sub Close()
            _open = False
        End Sub

        ''' <summary>1 (adStateOpen) after Open, 0 (adStateClosed) otherwise.</summary>
        Public ReadOnly Property State() As Integer
            Get
                Return If(_open, 1, 0)
            End Get
        End Property

    End Class

End Namespace
