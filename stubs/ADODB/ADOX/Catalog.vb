' Stand-in for ADOX (ADO Extensions for DDL and Security, a COM library): the Catalog, Tables and
' Table that TeldaRel's General.RefreshLinkedAccessTable walks. Jet's linked tables don't exist
' here: the database is one SQLite file whose tables are all local, so every table is listed with
' Type "TABLE" and the relink loop changes nothing. Table names come from sqlite_master through
' Mono.Data.Sqlite.

Imports System.IO
Imports Mono.Data.Sqlite

Namespace ADOX

    ''' <summary>The schema of the database that ActiveConnection points at.</summary>
    Public Class Catalog

        Public Property ActiveConnection As ADODB.Connection

        ''' <summary>
        ''' The tables of the SQLite file named by the connection string's Data Source; none when
        ''' that file doesn't exist.
        ''' </summary>
        Public ReadOnly Property Tables() As Tables
            Get
                Dim list As New List(Of Table)
                If ActiveConnection IsNot Nothing Then
                    Dim file As String = ResolveDataSource(ActiveConnection.ConnectionString)
                    If file IsNot Nothing Then
                        Using cn As New SqliteConnection("Data Source=" & file & ";Read Only=True")
                            cn.Open()
                            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type='table' ORDER BY name", cn)
                                Using rd As SqliteDataReader = cmd.ExecuteReader()
                                    While rd.Read()
                                        Dim name As String = rd.GetString(0)
                                        ' SQLite's own bookkeeping tables, like Access's MSys* tables.
                                        Dim kind As String = If(name.StartsWith("sqlite_", StringComparison.OrdinalIgnoreCase), "SYSTEM TABLE", "TABLE")
                                        list.Add(New Table(name, kind))
                                    End While
                                End Using
                            End Using
                        End Using
                    End If
                End If
                Return New Tables(list)
            End Get
        End Property

        ''' <summary>
        ''' The database file of a Jet-style connection string: "\" read as "/", a relative path taken
        ''' from the program folder, and a name that differs only in case found in its folder.
        ''' Nothing when there is no such file.
        ''' </summary>
        Private Shared Function ResolveDataSource(ByVal connectionString As String) As String
            Dim source As String = Nothing
            For Each part As String In If(connectionString, "").Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    source = part.Substring(eq + 1).Trim()
                End If
            Next
            If String.IsNullOrEmpty(source) Then Return Nothing
            source = source.Replace("\"c, "/"c)
            If Not Path.IsPathRooted(source) Then
                source = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, source)
            End If
            If File.Exists(source) Then Return source
            Dim folder As String = Path.GetDirectoryName(source)
            Dim name As String = Path.GetFileName(source)
            If String.IsNullOrEmpty(folder) OrElse Not Directory.Exists(folder) Then Return Nothing
            For Each candidate As String In Directory.GetFiles(folder)
                If String.Equals(Path.GetFileName(candidate), name, StringComparison.OrdinalIgnoreCase) Then
                    Return candidate
                End If
            Next
            Return Nothing
        End Function

    End Class

    ''' <summary>The tables of a Catalog.</summary>
    Public Class Tables
        Implements IEnumerable(Of Table)

        Private ReadOnly _tables As List(Of Table)

        Friend Sub New(ByVal tables As List(Of Table))
            _tables = tables
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return _tables.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return _tables.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

    End Class

    ''' <summary>One table: its name, its type ("TABLE", "LINK", ...) and its provider properties.</summary>
    Public Class Table

        Private ReadOnly _properties As New Properties()

        Public Sub New()
            Me.New("", "TABLE")
        End Sub

        Friend Sub New(ByVal name As String, ByVal type As String)
            Me.Name = name
            Me.Type = type
        End Sub

        Public Property Name As String

        Public ReadOnly Property Type As String

        ''' <summary>Provider properties by name, e.g. "Jet OLEDB:Link Datasource".</summary>
        Public ReadOnly Property Properties() As Properties
            Get
                Return _properties
            End Get
        End Property

    End Class

    ''' <summary>A table's provider properties, by name. Values set here stay on this object only.</summary>
    Public Class Properties

        Private ReadOnly _items As New Dictionary(Of String, [Property])(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Name As String) As [Property]
            Get
                Dim p As [Property] = Nothing
                If Not _items.TryGetValue(Name, p) Then
                    p = New [Property](Name)
                    _items.Add(Name, p)
                End If
                Return p
            End Get
        End Property

    End Class

    Public Class [Property]

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

        Public Property Value As Object

    End Class

End Namespace
