' Text helpers for SQL literals, date strings, mobile numbers and message content. Most are pure
' string work: quoting for SQL, day/month/year strings, cleaning a mobile number and adding the
' country code from Constanta, and hex encoding of text as big-endian UTF-16 in two equivalent
' ways. GetRealContent is the one that reads the database. It opens a connection from
' Constanta.cConStr and replaces <tag> placeholders with tbContacts fields or tbVariables entries.
' GenerateSNKey derives a key through a private digit-to-letter table, and GetUnicode relies on a
' private helper that swaps the halves of each 4-digit hex group.
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.Common
Imports System.Data.OleDb


Public Class QuabelixFormat
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a '...' SQL string literal, so it's
    ''' becomes it''s. Nothing else is escaped.
    ''' </summary>
    Public Shared Function formatString(ByVal stString As String) As String

        Dim ret As String
        ret = stString
        ret = Replace(ret, "'", "''")

        Return ret

    End Function

    ''' <summary>
    ''' Parts are written without padding and the time is ignored, so day 5 of month 3 gives "5/3/"
    ''' followed by the year. FormatDateMDY gives the same parts in month/day/year order.
    ''' </summary>
    Public Shared Function FormatDateDMY(ByVal dtDate As DateTime) As String

        Dim stDate As String
        Dim aDay As String
        aDay = dtDate.Day.ToString
        Dim aMonth As String
        aMonth = dtDate.Month.ToString
        Dim aYear As String
        aYear = dtDate.Year.ToString

        stDate = aDay & "/" & aMonth & "/" & aYear

        Return stDate

    End Function

    Public Shared Function FormatDateMDY(ByVal dtDate As DateTime) As String

        Dim stDate As String
        Dim aDay As String
        aDay = dtDate.Day.ToString
        Dim aMonth As String
        aMonth = dtDate.Month.ToString
        Dim aYear As String
        aYear = dtDate.Year.ToString

        stDate = aMonth & "/" & aDay & "/" & aYear

        Return stDate

    End Function

    Public Shared Function getNowTimeStr() As String

        Dim stTime As String
        Dim dtNow As DateTime = DateTime.Now

        ' 24-hour clock with each part padded: Right("00" & n, 2) keeps the last two characters,
        ' so 9:05:07 gives "09:05:07" and 12 stays "12". The parts come from one reading of the
        ' clock.
        stTime = Right("00" & dtNow.Hour.ToString, 2) & ":" & Right("00" & dtNow.Minute.ToString, 2) & ":" & Right("00" & dtNow.Second.ToString, 2)

        Return stTime

    End Function

    ''' <summary>
    ''' Unlike FormatDateMDY, month and day are padded to two digits, so month 3 and day 5 give
    ''' "03/05/" plus the year. DateTime.Today is read separately for each part.
    ''' </summary>
    Public Shared Function getTodayDateStrMDY() As String

        Dim stDate As String

        stDate = Right("00" & DateTime.Today.Month.ToString, 2) & "/" & Right("00" & DateTime.Today.Day.ToString, 2) & "/" & DateTime.Today.Year.ToString

        Return stDate

    End Function

    ''' <summary>
    ''' Same as getTodayDateStrMDY but day first, giving "05/03/" plus the year for the same date.
    ''' </summary>
    Public Shared Function getTodayDateStrDMY() As String

        Dim stDate As String

        stDate = Right("00" & DateTime.Today.Day.ToString, 2) & "/" & Right("00" & DateTime.Today.Month.ToString, 2) & "/" & DateTime.Today.Year.ToString

        Return stDate

    End Function


    ''' <summary>
    ''' Cleans a typed mobile number into international form. Line feeds are removed, and a "+" is
    ''' kept only as the first character. After that, only characters with codes 48 to 58 survive,
    ''' which covers the digits. If the cleaned text is not empty and lacks a leading "+",
    ''' Constanta.cCountryCode is put in front. So "0812-34 5" becomes cCountryCode &amp; "0812345",
    ''' and "+12 34" becomes "+1234". Null or empty input, or input with nothing kept, returns "".
    ''' </summary>
    Public Shared Function GetValidMobileNo(ByVal stNo As String) As String

        Dim result As String
        result = ""

        Dim iLen As Long = 0
        Dim i As Long = 0

        Dim stChar As String = ""
        Dim stNewNo As String = ""

        If Not String.IsNullOrEmpty(stNo) And stNo <> "" Then

            stNo = Replace(stNo, Chr(10), "")

            iLen = stNo.Length

            stNewNo = ""

            For i = 1 To iLen
                stChar = Mid(stNo, i, 1)
                ' A first character that is neither "+" nor a digit is dropped, and a later "+" is
                ' dropped too, so "(+1)23" becomes cCountryCode & "123".
                If i = 1 Then
                    If stChar = "+" Then
                        stNewNo = stChar
                    Else
                        If Asc(stChar) >= 48 And Asc(stChar) < 59 Then
                            stNewNo = stNewNo & stChar
                        End If
                    End If
                Else
                    If Asc(stChar) >= 48 And Asc(stChar) < 59 Then
                        stNewNo = stNewNo & stChar
                    End If
                End If
            Next

            If stNewNo <> "" Then
                If Left(stNewNo, 1) <> "+" Then
                    ' The country code is prepended as is; a leading zero in the number is not
                    ' removed.
                    stNewNo = Constanta.cCountryCode & stNewNo
                End If
            End If

            result = stNewNo

        End If


        Return result

    End Function

    ''' <summary>
    ''' Fills &lt;TAG&gt; placeholders for one recipient, matching tags upper-cased. F1 to F5 read
    ''' fstVar1 to fstVar5, and MOBILENO, NAME and BIRTHDATE read their tbContacts columns for
    ''' stMobileNo. ADV stays in the text, and any other tag is looked up in tbVariables. Each tag
    ''' becomes the value found, or "" when none is found. One connection and one command serve
    ''' every lookup.
    ''' </summary>
    Public Shared Function GetRealContent(ByVal stContent As String, ByVal stMobileNo As String) As String
        Dim result As String
        Dim i As Integer = 0
        Dim i2 As Integer = 0


        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand
        i = 0
        i2 = 0
        Dim stField As String = ""

        Dim stNewContent As String = ""
        Dim stInner As String = ""
        Dim stValue As String = ""

        cn.ConnectionString = Constanta.cConStr
        cn.Open()
        cm.Connection = cn


        stNewContent = stContent

        result = stNewContent

        ' Each pass finds the next "<" past i and the first ">" after it. A "<" with no later ">"
        ' is skipped, and the loop ends when no "<" remains.
        Do
            ' i is not reset after a replacement, so scanning resumes just after where the tag
            ' began, in the changed text. Text inserted there is scanned for tags from its second
            ' character on.
            i = InStr(i + 1, stNewContent, "<")
            If i = 0 Then
                Exit Do
            End If

            i2 = InStr(i + 1, stNewContent, ">")
            If i2 > 0 Then
                stInner = Mid(stNewContent, i + 1, i2 - (i + 1))

                If UCase(stInner) <> "ADV" Then
                    If UCase(stInner) = "F1" Or UCase(stInner) = "F2" Or UCase(stInner) = "F3" Or _
                        UCase(stInner) = "F4" Or UCase(stInner) = "F5" Then

                        ' Right(stInner, 1) is the digit after F, so F3 selects fstVar3. Column
                        ' names in the SQL come only from fixed names; tag text reaches SQL only
                        ' as the tbVariables parameter.
                        stField = "fstVar" & Right(stInner, 1)
                        cm.CommandText = "SELECT " & stField & " FROM tbContacts WHERE fstMobileNo=?"
                        cm.Parameters.Clear()
                        cm.Parameters.AddWithValue("@fstMobileNo", If(stMobileNo, ""))

                    Else
                        Select Case UCase(stInner)
                            Case "MOBILENO"
                                stField = "fstMobileNo"
                                cm.CommandText = "SELECT " & stField & " FROM tbContacts WHERE fstMobileNo=?"
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("@fstMobileNo", If(stMobileNo, ""))

                            Case "NAME"
                                stField = "fstContactName"
                                cm.CommandText = "SELECT " & stField & " FROM tbContacts WHERE fstMobileNo=?"
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("@fstMobileNo", If(stMobileNo, ""))

                            Case "BIRTHDATE"
                                stField = "fdtBirthDate"
                                cm.CommandText = "SELECT " & stField & " FROM tbContacts WHERE fstMobileNo=?"
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("@fstMobileNo", If(stMobileNo, ""))

                            Case Else
                                ' Any unlisted tag, including a misspelled one, is looked up here;
                                ' one with no row in tbVariables is removed from the text.
                                cm.CommandText = "SELECT fstContent FROM tbVariables WHERE fstVariable=?"
                                cm.Parameters.Clear()
                                cm.Parameters.AddWithValue("@fstVariable", stInner)

                        End Select
                    End If


                    ' A birth date from fdtBirthDate becomes text through the default conversion
                    ' of the & operator.
                    stValue = cm.ExecuteScalar & ""

                    If Not String.IsNullOrEmpty(stValue) Then
                        ' Replace compares case-sensitively, so only tags spelled exactly like
                        ' this one are replaced now; <Name> and <NAME> each get their own query
                        ' when the scan reaches them. All copies of this spelling are replaced at
                        ' once.
                        stNewContent = Replace(stNewContent, "<" & stInner & ">", stValue)
                    Else
                        stNewContent = Replace(stNewContent, "<" & stInner & ">", "")
                    End If

                End If
            End If

        Loop


        cm.Dispose()
        cn.Close()
        cn.Dispose()

        cm = Nothing
        cn = Nothing

        result = stNewContent

        Return result

    End Function


    ''' <summary>
    ''' Maps a digit to a letter: 1–6 give A–F, 7–9 give A–C, 0 gives D, and any other value leaves
    ''' "X". GenerateSNKey passes a one-character string, which VB converts to Integer.
    ''' </summary>
    Private Shared Function getAlphabet(ByVal inValue As Integer) As String
        Dim stRes As String = "X"

        Select Case inValue
            Case 1 : stRes = "A"
            Case 2 : stRes = "B"
            Case 3 : stRes = "C"
            Case 4 : stRes = "D"
            Case 5 : stRes = "E"
            Case 6 : stRes = "F"
            Case 7 : stRes = "A"
            Case 8 : stRes = "B"
            Case 9 : stRes = "C"
            Case 0 : stRes = "D"
        End Select

        Return stRes
    End Function

    ''' <summary>
    ''' Sums the character codes, reverses the text and replaces digits at even positions of the
    ''' reversed text with getAlphabet letters. The result is wrapped between the sum divided by 8
    ''' and that quotient times 4. For "123": 49+50+51 = 150, Int(150/8) = 18, "321" becomes "3B1",
    ''' and the result is "183B172".
    ''' </summary>
    Public Shared Function GenerateSNKey(ByVal stImei As String) As String
        Dim iLen As Long = stImei.Length
        Dim i As Long = 0
        Dim i2 As Integer = 0
        Dim stChar As String = ""
        Dim stImei2 As String = ""
        Dim iValue As Integer = 0
        Dim stNewImei As String = ""
        Dim stResult As String
        stResult = ""


        For i = 0 To iLen - 1
            stChar = Mid(stImei, i + 1, 1)

            iValue = iValue + Asc(stChar)
            ' Prepending each character builds the reversed string.
            stImei2 = stChar & stImei2
        Next

        iValue = Int(iValue / 8)

        For i = 0 To stImei2.Length - 1
            ' (i + 1) is the 1-based position, so this holds for the 2nd, 4th and later even
            ' characters; non-digits there are copied unchanged.
            If ((i + 1) Mod 2) = 0 Then
                'genap
                If IsNumeric(Mid(stImei2, i + 1, 1)) Then
                    stNewImei = stNewImei & getAlphabet(Mid(stImei2, i + 1, 1))
                Else
                    stNewImei = stNewImei & Mid(stImei2, i + 1, 1)
                End If
            Else
                stNewImei = stNewImei & Mid(stImei2, i + 1, 1)
            End If
        Next

        stResult = iValue.ToString & stNewImei & Int(iValue * 4).ToString


        Return stResult

    End Function


    ''' <summary>
    ''' Swaps the halves of a 4-character string, so "4100" becomes "0041"; any other length gives
    ''' "".
    ''' </summary>
    Private Shared Function BalikChar(ByVal st4Digit As String) As String
        Dim result As String = ""

        If st4Digit.Length = 4 Then
            result = Right(st4Digit, 2) & Left(st4Digit, 2)
        End If

        Return result

    End Function


    ''' <summary>
    ''' Returns the text as hex of big-endian UTF-16 code units. UnicodeEncoding writes
    ''' little-endian bytes, so "A" gives bytes 41 00 and hex "4100". BalikChar then turns each
    ''' 4-digit group into "0041" order. A character outside the BMP gives two groups, one per
    ''' surrogate, and empty input gives "".
    ''' </summary>
    Public Shared Function GetUnicode(ByVal stChars As String) As String
        Dim bytes() As Byte
        Dim encoding As New System.Text.UnicodeEncoding()
        Dim result As String
        Dim stBalik As String
        Dim stLBalik As String

        bytes = encoding.GetBytes(stChars)

        Dim builder As New System.Text.StringBuilder(bytes.Length * 2)

        stBalik = ""
        stLBalik = ""
        Dim i As Long
        i = 0

        For Each b As Byte In bytes
            builder.Append(b.ToString("X02"))
        Next b

        stBalik = builder.ToString

        ' The hex has exactly 4 digits per UTF-16 unit, so every piece passed to BalikChar has
        ' length 4.
        For i = 1 To stBalik.Length Step 4
            stLBalik = stLBalik & BalikChar(Mid(stBalik, i, 4))
        Next

        result = stLBalik

        Return result

    End Function

    ''' <summary>
    ''' Gives the same uppercase big-endian hex as GetUnicode by swapping each byte pair before
    ''' formatting: "A" gives 41 00, swapped to 00 41, then "0041".
    ''' </summary>
    Public Shared Function ConvertToUTF16(ByVal str As String) As String
        Dim bytes As Byte() = System.Text.Encoding.Unicode.GetBytes(str)

        Dim str2 As String = ""
        Dim i As Integer = 0
        Dim stHex As String
        Dim iSwap As Integer

        For i = 0 To bytes.Length - 1
            ' Only even indexes swap with the next byte; UTF-16 output has an even byte count, so
            ' i + 1 stays in range.
            If (i Mod 2 = 0) Then
                iSwap = bytes(i)
                bytes(i) = bytes(i + 1)
                bytes(i + 1) = iSwap
            End If
        Next

        For i = 0 To bytes.Length - 1
            stHex = Hex(bytes(i))
            ' Hex writes no leading zero, so a single digit is padded to keep two characters per
            ' byte.
            If (stHex.Length = 1) Then
                stHex = "0" + stHex
            End If
            str2 += stHex
        Next

        Return str2
    End Function

End Class
