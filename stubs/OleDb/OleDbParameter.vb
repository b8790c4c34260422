' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. A parameter fills one ? of a command, by position.

Imports System
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' The value for one ? marker. The name is only a label: values bind in the order the
    ''' parameters were added. SourceColumn, SourceVersion and SourceColumnNullMapping tell
    ''' DbDataAdapter.Update which value of a DataRow to put in.
    ''' </summary>
    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _type As OleDbType = OleDbType.VarWChar
        Private _typeSet As Boolean
        Private _value As Object
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _isNullable As Boolean
        Private _size As Integer
        Private _precision As Byte
        Private _scale As Byte
        Private _sourceColumn As String = ""
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current
        Private _sourceColumnNullMapping As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = If(name, "")
            _value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            _name = If(name, "")
            OleDbType = dataType
        End Sub

        ''' <summary>The form the DataSet designer writes into the TableAdapters.</summary>
        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                       ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion,
                       ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType)
            _size = size
            _direction = direction
            _precision = precision
            _scale = scale
            _sourceColumn = If(sourceColumn, "")
            _sourceVersion = sourceVersion
            _sourceColumnNullMapping = sourceColumnNullMapping
            _value = value
        End Sub

        ''' <summary>The declared type, or the one the value implies (as AddWithValue leaves it).</summary>
        Public Property OleDbType As OleDbType
            Get
                If _typeSet Then Return _type
                Return TypeOfValue(_value)
            End Get
            Set(ByVal value As OleDbType)
                _type = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.BigInt : Return DbType.Int64
                    Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return DbType.Binary
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.BSTR, OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar : Return DbType.String
                    Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar : Return DbType.AnsiString
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Date, OleDbType.DBTimeStamp, OleDbType.Filetime : Return DbType.DateTime
                    Case OleDbType.DBDate : Return DbType.Date
                    Case OleDbType.DBTime : Return DbType.Time
                    Case OleDbType.Decimal, OleDbType.Numeric, OleDbType.VarNumeric : Return DbType.Decimal
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Guid : Return DbType.Guid
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.TinyInt : Return DbType.SByte
                    Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                    Case OleDbType.UnsignedSmallInt : Return DbType.UInt16
                    Case OleDbType.UnsignedInt : Return DbType.UInt32
                    Case OleDbType.UnsignedBigInt : Return DbType.UInt64
                End Select
                Return DbType.Object
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    Case DbType.AnsiString : OleDbType = OleDbType.VarChar
                    Case DbType.AnsiStringFixedLength : OleDbType = OleDbType.Char
                    Case DbType.StringFixedLength : OleDbType = OleDbType.WChar
                    Case DbType.Binary : OleDbType = OleDbType.VarBinary
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Byte : OleDbType = OleDbType.UnsignedTinyInt
                    Case DbType.SByte : OleDbType = OleDbType.TinyInt
                    Case DbType.Currency : OleDbType = OleDbType.Currency
                    Case DbType.Date : OleDbType = OleDbType.DBDate
                    Case DbType.Time : OleDbType = OleDbType.DBTime
                    Case DbType.DateTime, DbType.DateTime2, DbType.DateTimeOffset : OleDbType = OleDbType.DBTimeStamp
                    Case DbType.Decimal, DbType.VarNumeric : OleDbType = OleDbType.Decimal
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.Single : OleDbType = OleDbType.Single
                    Case DbType.Guid : OleDbType = OleDbType.Guid
                    Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Int64 : OleDbType = OleDbType.BigInt
                    Case DbType.UInt16 : OleDbType = OleDbType.UnsignedSmallInt
                    Case DbType.UInt32 : OleDbType = OleDbType.UnsignedInt
                    Case DbType.UInt64 : OleDbType = OleDbType.UnsignedBigInt
                    Case DbType.Object : OleDbType = OleDbType.Variant
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _typeSet = False
        End Sub

        ''' <summary>
        ''' Any value is stored unchecked here; the real OleDbParameter throws
        ''' ArgumentOutOfRangeException for a value outside ParameterDirection.
        ''' </summary>
        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _isNullable
            End Get
            Set(ByVal value As Boolean)
                _isNullable = value
            End Set
        End Property

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Precision As Byte
            Get
                Return _precision
            End Get
            Set(ByVal value As Byte)
                _precision = value
            End Set
        End Property

        Public Overrides Property Scale As Byte
            Get
                Return _scale
            End Get
            Set(ByVal value As Byte)
                _scale = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _sourceColumnNullMapping
            End Get
            Set(ByVal value As Boolean)
                _sourceColumnNullMapping = value
            End Set
        End Property

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return _name
        End Function

        Private Shared Function TypeOfValue(ByVal value As Object) As OleDbType
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return OleDbType.VarWChar
            If TypeOf value Is Byte() Then Return OleDbType.VarBinary
            If TypeOf value Is Guid Then Return OleDbType.Guid
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Boolean : Return OleDbType.Boolean
                Case TypeCode.Byte : Return OleDbType.UnsignedTinyInt
                Case TypeCode.SByte : Return OleDbType.TinyInt
                Case TypeCode.Int16 : Return OleDbType.SmallInt
                Case TypeCode.UInt16 : Return OleDbType.UnsignedSmallInt
                Case TypeCode.Int32 : Return OleDbType.Integer
                Case TypeCode.UInt32 : Return OleDbType.UnsignedInt
                Case TypeCode.Int64 : Return OleDbType.BigInt
                Case TypeCode.UInt64 : Return OleDbType.UnsignedBigInt
                Case TypeCode.Single : Return OleDbType.Single
                Case TypeCode.Double : Return OleDbType.Double
                Case TypeCode.Decimal : Return OleDbType.Decimal
                Case TypeCode.DateTime : Return OleDbType.DBTimeStamp
                Case TypeCode.Char : Return OleDbType.WChar
            End Select
            ' Any other value type, TimeSpan included, is typed VarWChar here; the real
            ' OleDbParameter infers DBTime for a TimeSpan and throws for a type it cannot map.
            Return OleDbType.VarWChar
        End Function

    End Class

End Namespace
