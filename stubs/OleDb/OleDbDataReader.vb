' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. A reader over the rows a SQLite query returned.

Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' The rows of one command, read forward. The rows are fetched from SQLite when the command runs,
    ''' so a reader left open holds no lock and other commands may change the tables meanwhile.
    ''' Values come typed by the column's declared type: DATETIME as Date, BOOLEAN as Boolean,
    ''' TINYINT as Byte, SMALLINT as Short, INTEGER as Integer (Jet's Long), text as String.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _names As String()
        Private ReadOnly _declared As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _rows As List(Of Object())
        Private ReadOnly _recordsAffected As Integer
        Private _position As Integer = -1
        Private _closed As Boolean

        ''' <summary>Reads all rows of the SQLite reader, then closes it.</summary>
        Friend Sub New(ByVal source As SqliteDataReader)
            Dim count As Integer = 0
            Try
                count = source.FieldCount
            Catch ex As InvalidOperationException
                count = 0
            End Try
            _names = New String(count - 1) {}
            _declared = New String(count - 1) {}
            Dim targets(count - 1) As Type
            For i As Integer = 0 To count - 1
                _names(i) = source.GetName(i)
                _declared(i) = source.GetDataTypeName(i)
                targets(i) = JetSql.ColumnType(_declared(i))
            Next
            _rows = New List(Of Object())
            If count > 0 Then
                While source.Read()
                    Dim row(count - 1) As Object
                    For i As Integer = 0 To count - 1
                        row(i) = JetSql.FromSqlite(RawValue(source, i), targets(i))
                    Next
                    _rows.Add(row)
                End While
            End If
            source.Close()
            _recordsAffected = source.RecordsAffected

            ' A column with no declared type (an expression) takes the type of its first value.
            _types = New Type(count - 1) {}
            For i As Integer = 0 To count - 1
                _types(i) = targets(i)
                If _types(i) Is Nothing Then
                    For Each row As Object() In _rows
                        If Not TypeOf row(i) Is DBNull Then
                            _types(i) = row(i).GetType()
                            Exit For
                        End If
                    Next
                    If _types(i) Is Nothing Then _types(i) = GetType(String)
                End If
            Next
        End Sub

        ''' <summary>
        ''' One value as Mono.Data.Sqlite reads it; stored text its declared type can't parse (a
        ''' date in another form) comes back as the stored text.
        ''' </summary>
        Private Shared Function RawValue(ByVal source As SqliteDataReader, ByVal i As Integer) As Object
            If source.IsDBNull(i) Then Return DBNull.Value
            Try
                Return source.GetValue(i)
            Catch ex As FormatException
                Return source.GetString(i)
            End Try
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _position < _rows.Count Then _position += 1
            Return _position < _rows.Count
        End Function

        ''' <summary>
        ''' Any rows not yet read are dropped, and False comes back every time, so only the first
        ''' result is ever seen; the real OleDbDataReader moves on to the next result when the
        ''' provider returns more than one.
        ''' </summary>
        Public Overrides Function NextResult() As Boolean
            _position = _rows.Count
            Return False
        End Function

        Public Overrides Sub Close()
            _closed = True
        End Sub

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        ''' <summary>The column's index; the name is matched exactly first, then ignoring case.</summary>
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim i As Integer = Array.IndexOf(_names, name)
            If i >= 0 Then Return i
            For i = 0 To _names.Length - 1
                If String.Equals(_names(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _declared(ordinal)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            If _closed OrElse _position < 0 OrElse _position >= _rows.Count Then
                Throw New InvalidOperationException("No data exists for the row/column.")
            End If
            Return _rows(_position)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, _names.Length)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' The real OleDbDataReader's typed getters throw InvalidCastException unless the value
        ''' already has the asked type. This getter and the numeric and date getters below convert
        ''' through Convert with the invariant culture instead, so reading a Short column with
        ''' GetInt32 or an Integer column with GetDouble works here. A DBNull still throws
        ''' InvalidCastException.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Text is parsed into a Guid here, where the real reader throws unless the column holds a
        ''' Guid.
        ''' </summary>
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Dim v As Object = GetValue(ordinal)
            If TypeOf v Is Guid Then Return CType(v, Guid)
            Return New Guid(CStr(v))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' CStr turns a number or a date into text here, where the real GetString throws for a
        ''' column that is not text; a DBNull still throws InvalidCastException.
        ''' </summary>
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim data As Byte() = CType(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim data As String = GetString(ordinal)
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            data.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>Name, ordinal and type of each column (what DbDataAdapter may ask for).</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            ' Only these four schema columns are filled, and AllowDBNull is True for every column;
            ' the real schema table also carries key, size, base-table and other columns, so code
            ' that reads those finds nothing here.
            Dim table As New DataTable("SchemaTable")
            table.Locale = CultureInfo.InvariantCulture
            table.Columns.Add(SchemaTableColumn.ColumnName, GetType(String))
            table.Columns.Add(SchemaTableColumn.ColumnOrdinal, GetType(Integer))
            table.Columns.Add(SchemaTableColumn.DataType, GetType(Type))
            table.Columns.Add(SchemaTableColumn.AllowDBNull, GetType(Boolean))
            For i As Integer = 0 To _names.Length - 1
                table.Rows.Add(_names(i), i, _types(i), True)
            Next
            Return table
        End Function

    End Class

End Namespace
