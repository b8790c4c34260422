' Stand-in for the Jet/OleDb provider (System.Data.OleDb) on SQLite: Mono has no OleDb provider
' and there is no Jet engine off Windows. This part turns the Jet SQL that TeldaRel sends into
' SQLite SQL, and converts values on their way in and out of the SQLite database.

Imports System
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' The Jet dialect the program uses, and nothing more: #m/d/yyyy# date literals, positional ?
    ''' parameters, one-argument ISNULL(x), UCASE, DAY, MONTH and &amp; concatenation. IIF, TRUE,
    ''' FALSE, Is Null, [names] and LEFT JOIN SQLite understands as they are. Text inside quotes
    ''' and square brackets is copied unchanged.
    ''' </summary>
    Friend NotInheritable Class JetSql

        ''' <summary>The one form dates are stored in, so that &lt;=, = and ORDER BY work on the text.</summary>
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' #m/d/yyyy# with an optional time part (h:mm[:ss] [AM|PM]).
        Private Shared ReadOnly DateLiteral As New Regex(
            "\G#\s*(\d{1,2})[/.\-](\d{1,2})[/.\-](\d{2,4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2}))?\s*([AaPp][Mm])?)?\s*#",
            RegexOptions.CultureInvariant)

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The SQLite text of a Jet statement. Each ? becomes @p0, @p1, ... in order of appearance;
        ''' markers returns how many there are.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByRef markers As Integer) As String
            markers = 0
            If String.IsNullOrEmpty(sql) Then Return ""
            Return TranslatePart(sql, 0, sql.Length, markers)
        End Function

        Private Shared Function TranslatePart(ByVal s As String, ByVal start As Integer, ByVal finish As Integer, ByRef markers As Integer) As String
            Dim sb As New StringBuilder()
            Dim i As Integer = start
            While i < finish
                Dim c As Char = s(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    Dim j As Integer = SkipQuoted(s, i, finish)
                    sb.Append(s, i, j - i)
                    i = j
                ElseIf c = "#"c Then
                    Dim m As Match = DateLiteral.Match(s, i)
                    If m.Success AndAlso m.Index + m.Length <= finish Then
                        sb.Append("'").Append(LiteralDate(m).ToString(DateFormat, CultureInfo.InvariantCulture)).Append("'")
                        i += m.Length
                    Else
                        sb.Append(c)
                        i += 1
                    End If
                ElseIf c = "?"c Then
                    sb.Append("@p").Append(markers.ToString(CultureInfo.InvariantCulture))
                    markers += 1
                    i += 1
                ElseIf c = "&"c Then
                    sb.Append("||")
                    i += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < finish AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c)
                        j += 1
                    End While
                    Dim word As String = s.Substring(i, j - i)
                    Dim open As Integer = j
                    While open < finish AndAlso Char.IsWhiteSpace(s(open))
                        open += 1
                    End While
                    Dim fn As String = word.ToUpperInvariant()
                    If open < finish AndAlso s(open) = "("c AndAlso (fn = "UCASE" OrElse fn = "ISNULL" OrElse fn = "DAY" OrElse fn = "MONTH") Then
                        Dim close As Integer = MatchingParen(s, open, finish)
                        If close < 0 Then
                            sb.Append(word)
                            i = j
                            Continue While
                        End If
                        Dim inner As String = TranslatePart(s, open + 1, close, markers)
                        Select Case fn
                            Case "UCASE"
                                sb.Append("UPPER(").Append(inner).Append(")")
                            Case "ISNULL"
                                sb.Append("((").Append(inner).Append(") IS NULL)")
                            Case "DAY"
                                sb.Append("CAST(strftime('%d',").Append(inner).Append(") AS INTEGER)")
                            Case "MONTH"
                                sb.Append("CAST(strftime('%m',").Append(inner).Append(") AS INTEGER)")
                        End Select
                        i = close + 1
                    Else
                        sb.Append(word)
                        i = j
                    End If
                ElseIf Char.IsDigit(c) Then
                    ' A number such as 1e5 is copied whole, not read as a name.
                    Dim j As Integer = i
                    While j < finish AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "."c)
                        j += 1
                    End While
                    sb.Append(s, i, j - i)
                    i = j
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        ''' <summary>The index just past a '...' or "..." literal (doubled quotes inside) or a [name].</summary>
        Private Shared Function SkipQuoted(ByVal s As String, ByVal i As Integer, ByVal finish As Integer) As Integer
            Dim closing As Char = If(s(i) = "["c, "]"c, s(i))
            Dim j As Integer = i + 1
            While j < finish
                If s(j) = closing Then
                    If closing <> "]"c AndAlso j + 1 < finish AndAlso s(j + 1) = closing Then
                        j += 2
                        Continue While
                    End If
                    Return j + 1
                End If
                j += 1
            End While
            Return finish
        End Function

        ''' <summary>The ) that closes the ( at open, or -1.</summary>
        Private Shared Function MatchingParen(ByVal s As String, ByVal open As Integer, ByVal finish As Integer) As Integer
            Dim depth As Integer = 0
            Dim i As Integer = open
            While i < finish
                Dim c As Char = s(i)
                If c = "'"c OrElse c = """"c OrElse c = "["c Then
                    i = SkipQuoted(s, i, finish)
                    Continue While
                End If
                If c = "("c Then
                    depth += 1
                ElseIf c = ")"c Then
                    depth -= 1
                    If depth = 0 Then Return i
                End If
                i += 1
            End While
            Return -1
        End Function

        ''' <summary>The value of a #m/d/yyyy [h:mm[:ss] [AM|PM]]# literal, as Jet reads it.</summary>
        Private Shared Function LiteralDate(ByVal m As Match) As DateTime
            Dim month As Integer = Integer.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
            Dim day As Integer = Integer.Parse(m.Groups(2).Value, CultureInfo.InvariantCulture)
            Dim year As Integer = Integer.Parse(m.Groups(3).Value, CultureInfo.InvariantCulture)
            If m.Groups(3).Value.Length <= 2 Then year += If(year < 30, 2000, 1900)
            ' Jet reads the day first when the month cannot be one.
            If month > 12 AndAlso day <= 12 Then
                Dim t As Integer = month : month = day : day = t
            End If
            Dim result As New DateTime(year, month, day)
            If m.Groups(4).Success Then
                Dim hour As Integer = Integer.Parse(m.Groups(4).Value, CultureInfo.InvariantCulture)
                Dim ampm As String = m.Groups(7).Value.ToUpperInvariant()
                If ampm = "PM" AndAlso hour < 12 Then hour += 12
                If ampm = "AM" AndAlso hour = 12 Then hour = 0
                result = result.AddHours(hour).AddMinutes(Integer.Parse(m.Groups(5).Value, CultureInfo.InvariantCulture))
                If m.Groups(6).Success Then result = result.AddSeconds(Integer.Parse(m.Groups(6).Value, CultureInfo.InvariantCulture))
            End If
            Return result
        End Function

        ''' <summary>
        ''' A parameter's value as SQLite stores it: integers (Yes/No as 1/0), doubles, text (dates in
        ''' DateFormat), bytes or DBNull.
        ''' </summary>
        Friend Shared Function ToSqliteValue(ByVal p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is String Then
                Select Case p.OleDbType
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                        Return DateTime.Parse(CStr(v), CultureInfo.CurrentCulture).ToString(DateFormat, CultureInfo.InvariantCulture)
                End Select
                Return v
            End If
            If TypeOf v Is DateTime Then Return CType(v, DateTime).ToString(DateFormat, CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CType(v, Boolean), 1L, 0L)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
                Case TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
                Case TypeCode.Char
                    Return v.ToString()
            End Select
            If TypeOf v Is Byte() Then Return v
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>The .NET type a column of this declared type in the schema reads as (Nothing: by value).</summary>
        Friend Shared Function ColumnType(ByVal declared As String) As Type
            Select Case If(declared, "").ToUpperInvariant()
                Case "" : Return Nothing
                Case "DATETIME" : Return GetType(DateTime)
                Case "BOOLEAN" : Return GetType(Boolean)
                Case "TINYINT" : Return GetType(Byte)
                Case "SMALLINT" : Return GetType(Short)
                Case "INTEGER" : Return GetType(Integer)
            End Select
            Return GetType(String)
        End Function

        ''' <summary>
        ''' A value read from SQLite (Int64, Double, String or DBNull) as the .NET type of its
        ''' column; with no declared type an integer that fits reads as Integer (Jet's Long).
        ''' </summary>
        Friend Shared Function FromSqlite(ByVal raw As Object, ByVal target As Type) As Object
            If raw Is Nothing OrElse TypeOf raw Is DBNull Then Return DBNull.Value
            If target Is Nothing Then
                If TypeOf raw Is Long AndAlso CLng(raw) >= Integer.MinValue AndAlso CLng(raw) <= Integer.MaxValue Then Return CInt(CLng(raw))
                Return raw
            End If
            If raw.GetType() Is target Then Return raw
            If target Is GetType(DateTime) Then
                Dim d As DateTime
                If DateTime.TryParseExact(CStr(raw), DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                If DateTime.TryParse(CStr(raw), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                Return raw
            End If
            If target Is GetType(Boolean) Then Return Convert.ToDouble(raw, CultureInfo.InvariantCulture) <> 0
            Return Convert.ChangeType(raw, target, CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
