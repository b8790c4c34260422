Imports System.Data.OleDb
Imports System.IO

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One comma-separated field: text holding a comma, a quote or a line break is put in quotes,
    ''' with its quotes doubled, so it stays one field. A null gives an empty field.
    ''' </summary>
    Private Function CsvField(ByVal vValue As Object) As String
        ' Concatenating with an empty string turns Nothing into empty text before the search, so a
        ' null needs no separate branch.
        Dim stValue As String = vValue & ""
        ' Only comma, double quote, CR and LF force quoting. A tab or leading and trailing spaces
        ' are written as they are and stay unquoted.
        If stValue.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            ' Example: the text He said "hi", ok becomes "He said ""hi"", ok" with outer quotes
            ' and each inner quote doubled, so a reader sees one field.
            Return """" & Replace(stValue, """", """""") & """"
        End If
        Return stValue
    End Function

    ''' <summary>
    ''' Writes every row of tbContactsUnsub to the file named in txtCSVFolder, one line per row, as
    ''' comma-separated or tab-separated text depending on chkCSV. The unsubscribe date is the
    ''' eleventh field. The import reads only the first ten columns and ignores it.
    ''' </summary>
    Private Sub ExportUnsubContact2CSV()
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim dt As String = ""
        Dim stLine As String
        Dim unsubdt As String = ""
        stLine = ""
        ' The shared connection is opened only when closed and is left open after the export.
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ' Rows come out grouped by group code, then by contact name within a group.
            ocmd.CommandText = "SELECT * FROM tbContactsUnsub ORDER BY fstGroupCode,fstContactName"
            ' The reader shares the connection, so nothing else can run a command on ocn until it
            ' is closed below.
            rd = ocmd.ExecuteReader
            ' CreateText overwrites an existing file at this path without asking.
            sw = File.CreateText(txtCSVFolder.Text)
            While rd.Read
                ' A null date reads back as DBNull, whose text is empty, so the field is written
                ' blank instead of being formatted. A birthdate of 5 March 1990 is written as
                ' 05/03/1990, day first.
                If Not String.IsNullOrEmpty(rd!fdtBirthdate.ToString) Then
                    ' The slash in this pattern is replaced by the current culture's date
                    ' separator. The written date therefore follows the machine's settings, while
                    ' the import parses with the invariant culture.
                    dt = Format(rd!fdtBirthdate, "dd/MM/yyyy")
                Else
                    dt = ""
                End If
                ' Same null handling for the unsubscribe date.
                If Not String.IsNullOrEmpty(rd!fdtUnsubDate.ToString) Then
                    unsubdt = Format(rd!fdtUnsubDate, "dd/MM/yyyy")
                Else
                    unsubdt = ""
                End If
                ' The checkbox picks a comma or a tab as separator. Both branches must list the
                ' same eleven fields in the same order.
                If chkCSV.Checked Then
                    ' The two dates and the birthday flag skip CsvField. A dd/MM/yyyy date holds
                    ' no comma, and a Boolean's text is True or False, which the import compares
                    ' case-insensitively with TRUE.
                    stLine = CsvField(rd!fstGroupCode) & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & dt & "," & rd!fblSendBirthdaySMS.ToString() & "," & CsvField(rd!fstVar1) & "," & CsvField(rd!fstVar2) & "," & CsvField(rd!fstVar3) & "," & CsvField(rd!fstVar4) & "," & CsvField(rd!fstVar5) & "," & unsubdt
                Else
                    ' In tab mode, values are joined as they are, so a tab inside a name or var
                    ' field would add a column and shift every later one on import. Null text
                    ' columns still join as empty text.
                    stLine = rd!fstGroupCode & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & dt & vbTab & rd!fblSendBirthdaySMS.ToString() & vbTab & rd!fstVar1 & vbTab & rd!fstVar2 & vbTab & rd!fstVar3 & vbTab & rd!fstVar4 & vbTab & rd!fstVar5 & vbTab & unsubdt
                End If
                sw.WriteLine(stLine)
            End While
            ' Closing the writer flushes its buffer. Lines still buffered are written to disk only
            ' at this point.
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ' These lines sit after the Try block, so the command is disposed whether the export
        ' finished or showed its error box.
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Writes every row of tbContacts to the txtCSVFolder file in the ten-column layout that
    ''' ImportContactFromCSV reads back. The order is group, mobile number, name, birthdate,
    ''' birthday flag, then var 1 to 5.
    ''' </summary>
    Private Sub ExportContact2CSV()
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim dt As String = ""
        Dim stLine As String
        stLine = ""
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ocmd.CommandText = "SELECT * FROM tbContacts ORDER BY fstGroupCode,fstContactName"
            rd = ocmd.ExecuteReader
            sw = File.CreateText(txtCSVFolder.Text)
            While rd.Read
                ' A null birthdate has empty text, so this check sends it to the blank branch
                ' instead of formatting it.
                If Not String.IsNullOrEmpty(rd!fdtBirthdate.ToString) Then
                    dt = Format(rd!fdtBirthdate, "dd/MM/yyyy")
                Else
                    dt = ""
                End If
                ' Same ten fields as the unsubscribed export, without the unsubscribe date.
                If chkCSV.Checked Then
                    stLine = CsvField(rd!fstGroupCode) & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & dt & "," & rd!fblSendBirthdaySMS.ToString() & "," & CsvField(rd!fstVar1) & "," & CsvField(rd!fstVar2) & "," & CsvField(rd!fstVar3) & "," & CsvField(rd!fstVar4) & "," & CsvField(rd!fstVar5)
                Else
                    ' This tab layout matches the import column for column. A file written with
                    ' chkCSV cleared can be loaded again, with the birthdate parsed from column 3
                    ' and the flag from column 4.
                    stLine = rd!fstGroupCode & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & dt & vbTab & rd!fblSendBirthdaySMS.ToString() & vbTab & rd!fstVar1 & vbTab & rd!fstVar2 & vbTab & rd!fstVar3 & vbTab & rd!fstVar4 & vbTab & rd!fstVar5
                End If
                sw.WriteLine(stLine)
            End While
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Writes every qInbox row, newest first, as seven fields: running number, date, time text,
    ''' mobile number, contact name, group code and the message flattened to one line.
    ''' </summary>
    Private Sub ExportInbox2CSV()
        Dim dtIn As Date
        Dim finInboxID As Long
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim stContent As String = ""
        Dim stLine As String = ""

        ' The counter starts at zero and is raised before each row is written, so the first row
        ' written gets 1.
        finInboxID = 0

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ' Newest first: date descending, then time text descending within a day.
            ocmd.CommandText = "SELECT * FROM qInbox ORDER BY fdtInboxDate DESC,fstInboxTime DESC"
            rd = ocmd.ExecuteReader
            sw = File.CreateText(txtCSVFolder.Text)

            While rd.Read
                ' The exported ID is a running row number in export order, not the stored inbox
                ' ID. The third row read gets 3 whatever its database key is.
                finInboxID = finInboxID + 1
                ' Only the date part of this value is written below. Any time portion in the date
                ' column is dropped, and the separate time text column supplies the time.
                dtIn = rd!fdtInboxDate
                ' Carriage returns and line feeds become spaces so each message stays on one line
                ' of the output file.
                stContent = Replace(rd!fstMessage, vbCr, " ")
                ' Each CR and each LF becomes its own space. A CRLF pair therefore leaves two
                ' spaces: Hi, CRLF, there becomes Hi, two spaces, there.
                stContent = Replace(stContent, vbLf, " ")

                If chkCSV.Checked Then
                    ' The message goes through CsvField after flattening, so only a comma or quote
                    ' in it can cause quoting. The time text is written unquoted.
                    stLine = finInboxID.ToString() & "," & dtIn.Date.ToString("dd/MM/yyyy") & "," & rd!fstInboxTime & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & CsvField(rd!fstGroupCode) & "," & CsvField(stContent)
                Else
                    ' Tab mode writes the message as it is after flattening. A tab inside the
                    ' message therefore gives the line more than seven tab-separated columns.
                    stLine = finInboxID.ToString() & vbTab & dtIn.Date.ToString("dd/MM/yyyy") & vbTab & rd!fstInboxTime & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & rd!fstGroupCode & vbTab & stContent
                End If
                sw.WriteLine(stLine)
            End While
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Same seven-field export as the inbox, taken from qOutbox and ordered by outbox date and
    ''' time, newest first. The first column is again a running number, not the stored outbox ID.
    ''' </summary>
    Private Sub ExportOutbox2CSV()
        Dim dtOutbox As Date
        Dim finOutboxID As Long
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim stLine As String = ""
        Dim stContent As String = ""

        finOutboxID = 0

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ' The DESC ordering on both keys makes row 1 of the file the most recent queued
            ' message.
            ocmd.CommandText = "SELECT * FROM qOutbox ORDER BY fdtOutboxDate desc,fstOutboxTime desc"
            rd = ocmd.ExecuteReader
            sw = File.CreateText(txtCSVFolder.Text)

            While rd.Read
                ' The running number restarts at 1 on every export, so numbers in two exports of
                ' the same box need not name the same message.
                finOutboxID = finOutboxID + 1
                dtOutbox = rd!fdtOutboxDate
                ' Same flattening as the inbox: each CR or LF becomes one space, so each message
                ' takes one line.
                stContent = Replace(rd!fstMessage, vbCr, " ")
                stContent = Replace(stContent, vbLf, " ")
                If chkCSV.Checked Then
                    stLine = finOutboxID.ToString() & "," & dtOutbox.Date.ToString("dd/MM/yyyy") & "," & rd!fstOutboxTime & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & CsvField(rd!fstGroupCode) & "," & CsvField(stContent)
                Else
                    stLine = finOutboxID.ToString() & vbTab & dtOutbox.Date.ToString("dd/MM/yyyy") & vbTab & rd!fstOutboxTime & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & rd!fstGroupCode & vbTab & stContent
                End If
                sw.WriteLine(stLine)
            End While
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Exports qSent in the same seven-field layout, newest sent message first, keyed on the sent
    ''' date and sent time columns.
    ''' </summary>
    Private Sub ExportSentbox2CSV()
        Dim dtSent As Date
        Dim finSentID As Long
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim stLine As String = ""
        Dim stContent As String = ""

        finSentID = 0

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ' The time column is text, so within one day its order is the text order of the stored
            ' time strings.
            ocmd.CommandText = "SELECT * FROM qSent ORDER BY fdtSentDate desc,fstSentTime desc"
            rd = ocmd.ExecuteReader
            sw = File.CreateText(txtCSVFolder.Text)

            While rd.Read
                finSentID = finSentID + 1
                dtSent = rd!fdtSentDate
                ' Line breaks are flattened so one sent message is one output line.
                stContent = Replace(rd!fstMessage, vbCr, " ")
                stContent = Replace(stContent, vbLf, " ")
                If chkCSV.Checked Then
                    ' The date is reduced to its day before formatting, so the second field is
                    ' dd/MM/yyyy with no time.
                    stLine = finSentID.ToString() & "," & dtSent.Date.ToString("dd/MM/yyyy") & "," & rd!fstSentTime & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & CsvField(rd!fstGroupCode) & "," & CsvField(stContent)
                Else
                    stLine = finSentID.ToString() & vbTab & dtSent.Date.ToString("dd/MM/yyyy") & vbTab & rd!fstSentTime & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & rd!fstGroupCode & vbTab & stContent
                End If
                sw.WriteLine(stLine)
            End While
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Exports qFailed in the same layout. The query exposes the outbox date and time columns, so
    ''' those drive the order and the date and time fields.
    ''' </summary>
    Private Sub ExportFailedbox2CSV()
        Dim dtFailed As Date
        Dim finFailedID As Long
        Dim ocmd As New OleDbCommand
        Dim rd As OleDbDataReader
        Dim sw As StreamWriter
        Dim stLine As String = ""
        Dim stContent As String = ""

        finFailedID = 0

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn
        Try
            ' The failed query is ordered by outbox date and time, the same keys as the outbox
            ' export.
            ocmd.CommandText = "SELECT * FROM qFailed ORDER BY fdtOutboxDate desc,fstOutboxTime desc"
            rd = ocmd.ExecuteReader
            sw = File.CreateText(txtCSVFolder.Text)

            While rd.Read
                finFailedID = finFailedID + 1
                dtFailed = rd!fdtOutboxDate
                ' Line breaks are flattened so one failed message is one output line.
                stContent = Replace(rd!fstMessage, vbCr, " ")
                stContent = Replace(stContent, vbLf, " ")
                If chkCSV.Checked Then
                    ' Field order matches the other box exports, so all four box files can be read
                    ' with the same column layout.
                    stLine = finFailedID.ToString() & "," & dtFailed.Date.ToString("dd/MM/yyyy") & "," & rd!fstOutboxTime & "," & CsvField(rd!fstMobileNo) & "," & CsvField(rd!fstContactName) & "," & CsvField(rd!fstGroupCode) & "," & CsvField(stContent)
                Else
                    stLine = finFailedID.ToString() & vbTab & dtFailed.Date.ToString("dd/MM/yyyy") & vbTab & rd!fstOutboxTime & vbTab & rd!fstMobileNo & vbTab & rd!fstContactName & vbTab & rd!fstGroupCode & vbTab & stContent
                End If
                sw.WriteLine(stLine)
            End While
            sw.Close()
            rd.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ocmd.Dispose()
        ocmd = Nothing
        rd = Nothing
    End Sub

    ''' <summary>
    ''' Reads txtCSVFile, one contact per line in the tab-separated columns the contact export
    ''' writes: group, mobile no, name, birthdate (dd/MM/yyyy), send birthday SMS, var 1 to 5.
    ''' Rows with UNSUB as group go to tbContactsUnsub, the others through CreateContact. A number
    ''' already stored or unsubscribed is skipped.
    ''' </summary>
    Private Sub ImportContactFromCSV()
        ' Imported rows are counted here. Every other line, including blank ones, header lines,
        ' rejected numbers and duplicates, counts as skipped in the summary.
        Dim ocmd As New OleDbCommand
        Dim stLines() As String
        Dim stCol() As String
        Dim stMobileNo As String
        Dim dtBirth As Date
        Dim oBirth As Object
        Dim lnCount As Long = 0
        Dim i As Integer

        Try
            ' The whole file is read into memory first. A missing or locked file throws here,
            ' which the Catch reports before any row is written.
            stLines = File.ReadAllLines(txtCSVFile.Text)
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd.Connection = ocn
            pBar.Value = 0
            pBar.Visible = True
            For i = 0 To stLines.Length - 1
                ' Example with three lines: the bar shows 33, then 67, then 100. CInt rounds 33.33
                ' down and 66.67 up, and the last line always gives exactly 100.
                pBar.Value = CInt((i + 1) / stLines.Length * 100)
                ' Padded so that short lines still give ten columns.
                stCol = Split(stLines(i) & StrDup(9, vbTab), vbTab)
                ' Both branches below need a non-empty result. A line whose number
                ' GetValidMobileNo returns as empty text therefore is neither inserted nor
                ' counted.
                stMobileNo = GetValidMobileNo(stCol(1))
                ' Only an exact two-digit day, two-digit month and four-digit year with slashes
                ' parse, such as 05/03/1990. Text like 5/3/1990 fails and the birthdate is stored
                ' as null.
                If Date.TryParseExact(Trim(stCol(3)), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dtBirth) Then
                    oBirth = dtBirth
                Else
                    oBirth = DBNull.Value
                End If
                ' The group text is trimmed and upper-cased before the comparison, so unsub or
                ' UNSUB with spaces around it also sends the line to the unsubscribe table.
                If stMobileNo <> "" And UCase(Trim(stCol(0))) = "UNSUB" Then
                    If isInUnsubList(stMobileNo) = False Then
                        ' The group code is written as empty text and the unsubscribe date is set
                        ' to today. Neither comes from the file. The ten placeholders are filled
                        ' by position in the order the parameters are added.
                        ocmd.CommandText = "INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName,fdtBirthdate,fblSendBirthdaySMS,fstVar1,fstVar2,fstVar3,fstVar4,fstVar5,fdtUnsubDate) VALUES('',?,?,?,?,?,?,?,?,?,?)"
                        ' Parameters are cleared because the same command object is reused for
                        ' every line. Without clearing, each line would add to the previous line's
                        ' list.
                        ocmd.Parameters.Clear()
                        ocmd.Parameters.AddWithValue("@MobileNo", stMobileNo)
                        ocmd.Parameters.AddWithValue("@ContactName", stCol(2))
                        ' The type is set explicitly so that DBNull can be bound when the
                        ' birthdate did not parse.
                        ocmd.Parameters.Add("@Birthdate", OleDbType.Date).Value = oBirth
                        ' The flag is True only for the text true in any letter case after
                        ' trimming. Values such as 1 or yes store False.
                        ocmd.Parameters.AddWithValue("@SendBirthdaySMS", UCase(Trim(stCol(4))) = "TRUE")
                        ocmd.Parameters.AddWithValue("@Var1", stCol(5))
                        ocmd.Parameters.AddWithValue("@Var2", stCol(6))
                        ocmd.Parameters.AddWithValue("@Var3", stCol(7))
                        ocmd.Parameters.AddWithValue("@Var4", stCol(8))
                        ocmd.Parameters.AddWithValue("@Var5", stCol(9))
                        ocmd.Parameters.Add("@UnsubDate", OleDbType.Date).Value = Date.Today
                        ocmd.ExecuteNonQuery()
                        lnCount = lnCount + 1
                    End If
                ElseIf stMobileNo <> "" Then
                    ' CreateContact adds the group, the contact with var 1 and 2, and the membership.
                    If isInUnsubList(stMobileNo) = False AndAlso CreateContact(Trim(stCol(0)), stMobileNo, stCol(2), stCol(5), stCol(6)) Then
                        ' CreateContact takes only var 1 and 2, so the birthdate, flag and var 3
                        ' to 5 are set by a second statement. The WHERE clause matches on mobile
                        ' number, so every tbContacts row with that number receives these values.
                        ocmd.CommandText = "UPDATE tbContacts SET fdtBirthdate=?,fblSendBirthdaySMS=?,fstVar3=?,fstVar4=?,fstVar5=? WHERE fstMobileNo=?"
                        ocmd.Parameters.Clear()
                        ocmd.Parameters.Add("@Birthdate", OleDbType.Date).Value = oBirth
                        ocmd.Parameters.AddWithValue("@SendBirthdaySMS", UCase(Trim(stCol(4))) = "TRUE")
                        ocmd.Parameters.AddWithValue("@Var3", stCol(7))
                        ocmd.Parameters.AddWithValue("@Var4", stCol(8))
                        ocmd.Parameters.AddWithValue("@Var5", stCol(9))
                        ' The mobile number is added last because its placeholder is the last one
                        ' in the statement. Positional binding would put it in the wrong column if
                        ' the order changed.
                        ocmd.Parameters.AddWithValue("@MobileNo", stMobileNo)
                        ocmd.ExecuteNonQuery()
                        lnCount = lnCount + 1
                    End If
                End If
            Next
            ' Skipped equals lines read minus lines imported. Ten lines with seven imported report
            ' three skipped. If an exception stops the loop, this summary is not shown, and rows
            ' already written stay in the database.
            MsgBox("Total " & lnCount.ToString & " Contact(s) imported!" & vbCrLf & "Total " & (stLines.Length - lnCount).ToString & " line(s) skipped!", MsgBoxStyle.Information, "Attention")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End Try
        ' Runs after the Try block, so the progress bar is hidden whether the import completed or
        ' failed.
        pBar.Visible = False
        ocmd.Dispose()
        ocmd = Nothing
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. The text box takes whatever FileName holds afterwards, and
    ''' btnExport_Click refuses to run when that text is empty.
    ''' </summary>
    Private Sub btnFolderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolderList.Click
        SaveFileDialog.Filter = "Text files (*.txt)|*.txt"
        SaveFileDialog.ShowDialog()
        txtCSVFolder.Text = SaveFileDialog.FileName
    End Sub

    ''' <summary>
    ''' Writes each item of the final list box to a chosen text file, one item per line, after
    ''' refusing an empty list.
    ''' </summary>
    Private Sub btnExportFinalList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportFinalList.Click
        Dim sw As StreamWriter
        Dim i As Integer
        If lstBoxFinal.Items.Count = 0 Then
            MsgBox("No data found, please check final box!", MsgBoxStyle.Critical, "Attention")
            Exit Sub
        End If
        SaveFileDialog.Filter = "Text files (*.txt)|*.txt"
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            ' CreateText replaces any existing file at the chosen path. WriteLine writes each
            ' item's text form.
            sw = File.CreateText(SaveFileDialog.FileName)
            For i = 0 To lstBoxFinal.Items.Count - 1
                sw.WriteLine(lstBoxFinal.Items(i))
            Next
            sw.Close()
            MsgBox("Completed!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attention")
        End If
    End Sub

    ''' <summary>
    ''' The chosen path goes into txtCSVFile, which ImportContactFromCSV reads. As with the save
    ''' dialog, a cancelled dialog still copies FileName.
    ''' </summary>
    Private Sub btmOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmOpenFile.Click
        OpenFileDialog.Filter = "Text files (*.txt)|*.txt"
        OpenFileDialog.ShowDialog()
        txtCSVFile.Text = OpenFileDialog.FileName
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If cboWhat2Export.SelectedIndex >= 0 Then
            ' The export methods open the path with File.CreateText, so the text must be a full
            ' file path, not just a folder.
            If Not String.IsNullOrEmpty(txtCSVFolder.Text) And txtCSVFolder.TextLength > 0 Then
                ' The indices assume the combo box lists contacts, unsubscribed, inbox, outbox,
                ' sent and failed in this order.
                Select Case cboWhat2Export.SelectedIndex
                    Case 0 : ExportContact2CSV()
                    Case 1 : ExportUnsubContact2CSV()
                    Case 2 : ExportInbox2CSV()
                    Case 3 : ExportOutbox2CSV()
                    Case 4 : ExportSentbox2CSV()
                    Case 5 : ExportFailedbox2CSV()
                End Select
                ' Each export shows its own error box and returns normally, so this message
                ' appears after every export call.
                MsgBox("Completed!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Attention")
            Else
                MsgBox("Please specify csv file name and location!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
            End If
        Else
            MsgBox("Please select what to export!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim rd As OleDbDataReader
        Dim ocmd As New OleDbCommand
        ' The template lists are rebuilt each time tab 1 is entered, so templates added elsewhere
        ' appear. All three combos share the same list.
        If TabControl1.SelectedIndex = 1 Then
            ' The reader below needs an open connection. The lists are cleared before filling so
            ' entries are not doubled on each visit to the tab.
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            cboSMStemplate.Items.Clear()
            cboSMSTemplate1.Items.Clear()
            cboSMSTemplate2.Items.Clear()
            ocmd.Connection = ocn
            ocmd.CommandText = "SELECT fstTemplateCode FROM tbTemplates ORDER BY fstTemplateCode"
            rd = ocmd.ExecuteReader
            While rd.Read
                ' The same code value is added to all three combo boxes in turn, so their lists
                ' keep the same items in the same order.
                cboSMStemplate.Items.Add(rd("fstTemplateCode"))
                cboSMSTemplate1.Items.Add(rd("fstTemplateCode"))
                cboSMSTemplate2.Items.Add(rd("fstTemplateCode"))
            End While
            rd.Close()
            ocmd.Dispose()
            ' Entering the tab discards whatever was typed before and restores these default
            ' texts.
            txtMobileNo.Text = ""
            txtContactName.Text = ""
            cmbGroupCode.Text = ""
            cbo1stReminder1.Text = "+1"
            cbo2ndReminder1.Text = "+14"
            cbo1stReminder2.Text = "-20"
            cbo2ndReminder2.Text = "-40"
            txtToMobileNo1.Text = ""
            txtToMobileNo2.Text = ""
            cboSMSTemplate1.Text = ""
            cboSMSTemplate2.Text = ""

            ' Group codes are reloaded after the fields are reset, each time tab 1 is entered.
            InitGroupCode()
        Else
            ' Leaving tab 1 hides the message content box. TabControl2 shows it again for any of
            ' its tabs but the first.
            txtSMSContent.Visible = False
        End If
        ' Both references are dropped on either branch. On the else branch, the command was
        ' created but never used.
        rd = Nothing
        ocmd = Nothing
    End Sub

    Private Sub cboSMStemplate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSMStemplate.SelectedIndexChanged
        ' Nothing is looked up while the combo text is empty, so clearing the box leaves the
        ' current content text as it is.
        If cboSMStemplate.Text <> "" Then
            Dim ocmd As New OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd.Connection = ocn
            ' The ? is bound by position; the parameter name below is not used to match it.
            ocmd.CommandText = "SELECT fstTemplateContent FROM tbTemplates WHERE fstTemplateCode=?"
            ocmd.Parameters.AddWithValue("@fstTemplateCode", cboSMStemplate.Text)
            ' ExecuteScalar returns the first column of the first matching row. If no template has
            ' this code, it returns Nothing and the content box ends up empty.
            txtContents.Text = ocmd.ExecuteScalar
            ocmd.Dispose()
            ocmd = Nothing
        End If
    End Sub

    Private Sub dgInbox_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInbox.CellContentClick

    End Sub

    ''' <summary>
    ''' Replying is limited to one message. With none or one row selected, the current row supplies
    ''' the number from column 3.
    ''' </summary>
    Private Sub menuReplyInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuReplyInbox.Click
        If dgInbox.SelectedRows.Count > 1 Then
            MsgBox("Sorry, please reply 1 sms only!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
        ElseIf dgInbox.RowCount > 0 Then
            TabControl2.SelectedIndex = 0
            txtToMobileNo.Text = dgInbox.CurrentRow.Cells(3).Value
            ' Focus goes to the content box so the reply text can be typed at once. The number is
            ' then passed on through ToFinalList.
            txtContents.Focus()
            ToFinalList()
        End If
    End Sub

    ''' <summary>
    ''' Like a plain reply, but it also copies the received text from column 6 and places the caret
    ''' after it.
    ''' </summary>
    Private Sub menuReplyWithContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuReplyWithContent.Click
        If dgInbox.SelectedRows.Count > 1 Then
            MsgBox("Sorry, please reply 1 sms only!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
        ElseIf dgInbox.RowCount > 0 Then
            TabControl2.SelectedIndex = 0
            txtToMobileNo.Text = dgInbox.CurrentRow.Cells(3).Value
            txtContents.Text = dgInbox.CurrentRow.Cells(6).Value
            txtContents.SelectionStart = txtContents.TextLength
            txtContents.Focus()
            ToFinalList()
        End If
    End Sub

    ''' <summary>
    ''' Forwarding copies only the message text from column 6. The recipient box is left as it was,
    ''' and ToFinalList is not called here.
    ''' </summary>
    Private Sub menuForwardInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuForwardInbox.Click
        If dgInbox.SelectedRows.Count > 1 Then
            MsgBox("Sorry, please forward 1 sms only!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
        ElseIf dgInbox.RowCount > 0 Then
            TabControl2.SelectedIndex = 0
            txtContents.Text = dgInbox.CurrentRow.Cells(6).Value
            txtContents.SelectionStart = txtContents.TextLength
            txtContents.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected inbox row by the ID in column 0, after one confirmation, then reloads
    ''' the grid.
    ''' </summary>
    Private Sub menuDeleteInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuDeleteInbox.Click
        If dgInbox.Rows.Count > 0 Then
            If dgInbox.SelectedRows.Count > 0 Then
                If MsgBox("Delete this record?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
                    Dim i As Integer
                    Dim ocmd As New OleDbCommand
                    If ocn.State = ConnectionState.Closed Then ocn.Open()
                    ocmd.Connection = ocn
                    ' All rows are scanned and the grid is refilled only after the loop, so
                    ' indexes stay valid while rows are deleted.
                    For i = 0 To dgInbox.Rows.Count - 1
                        If dgInbox.Rows(i).Selected Then
                            ocmd.CommandText = "DELETE FROM tbInbox WHERE finInboxID=?"
                            ocmd.Parameters.Clear()
                            ' The ID is bound as a parameter, and the parameters are cleared on
                            ' each pass so only one value is ever bound.
                            ocmd.Parameters.AddWithValue("@InboxID", dgInbox.Rows(i).Cells(0).Value)
                            ocmd.ExecuteNonQuery()
                        End If
                    Next
                    ' The grid shows the dataset, so it changes only when this refill reads the
                    ' table again.
                    Me.QInboxTableAdapter.Fill(Me.DsSMSbox.qInbox)
                End If
            Else
                MsgBox("Please select sms to delete!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
            End If
        End If
    End Sub

    Private Sub menuDeleteAllInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuDeleteAllInbox.Click
        ' After one confirmation, every inbox row is removed, including rows the grid does not
        ' show.
        If MsgBox("Delete All records?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
            Dim ocmd As New OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd.Connection = ocn
            ocmd.CommandText = "DELETE FROM tbInbox"
            ocmd.ExecuteNonQuery()
            Me.QInboxTableAdapter.Fill(Me.DsSMSbox.qInbox)
        End If
    End Sub

    Private Sub menuAddtoContactInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuAddtoContactInbox.Click
        Dim stNo As String = ""
        If dgInbox.RowCount <= 0 Then
            Exit Sub
        End If
        If dgInbox.SelectedRows.Count = 1 Then
            Dim ContactName As String = ""
            ' Any value other than ??? is taken as a registered name, and adding stops there.
            ContactName = getContactName(dgInbox.CurrentRow.Cells(3).Value)
            If ContactName <> "???" Then
                MsgBox("This is number is already registered as : " & ContactName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
                Exit Sub
            End If
            ' The contact form is shown first, and then its number box is filled and focused.
            fmContacts.Show()
            stNo = dgInbox.CurrentRow.Cells(3).Value
            ' A number without a leading plus gets cCountryCode in front of it as it is. No digit
            ' is removed, so the number keeps any leading zero.
            If Strings.Left(stNo, 1) <> "+" Then
                stNo = cCountryCode & stNo
            End If
            fmContacts.txtMobileNo.Text = stNo
            fmContacts.txtMobileNo.Focus()
        Else
            MsgBox("Please select 1 sms only!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End If
    End Sub

    Private Sub ManualUnsubToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualUnsubToolStripMenuItem.Click
        ' Works on the current row's number in column 3, and only when the grid has rows. The
        ' connection is opened before InsertBlankUnsub is called.
        If dgInbox.RowCount > 0 Then
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            InsertBlankUnsub(dgInbox.CurrentRow.Cells(3).Value)
        End If
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl2.SelectedIndexChanged
        ' The first tab of TabControl2 hides the content box, and every other tab shows it.
        If TabControl2.SelectedIndex = 0 Then
            txtSMSContent.Visible = False
        Else
            txtSMSContent.Visible = True
        End If
    End Sub

    Private Sub dgOutbox_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgOutbox.CellContentClick

    End Sub

    Private Sub dgSent_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSent.CellContentClick

    End Sub

    Private Sub dgFailed_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFailed.CellContentClick

    End Sub

    ''' <summary>
    ''' Deletes each selected outbox row by the ID in column 0, then reloads the grid from the
    ''' database.
    ''' </summary>
    Private Sub mnuOutboxDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutboxDelete.Click
        If dgOutbox.SelectedRows.Count > 0 Then
            Dim i As Long
            Dim rc As Long
            If MsgBox("Delete this record?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Attention") = MsgBoxResult.Yes Then
                Dim ocmd As New OleDbCommand
                rc = dgOutbox.Rows.Count
                i = 0

                ' The connection is opened when it is closed and also when it reports Broken.
                If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then ocn.Open()
                ocmd.Connection = ocn
                ' Every grid row is tested for selection, and the grid is refilled only after the
                ' loop. Row indexes therefore stay valid while deleting.
                For i = 0 To rc - 1
                    If dgOutbox.Rows(i).Selected Then
                        ' Column 0 of the outbox grid holds finOutboxID.
                        stSQL = "DELETE FROM tbOutbox WHERE finOutboxID=" & dgOutbox.Rows(i).Cells(0).Value.ToString()
                        ocmd.CommandText = stSQL
                        ocmd.ExecuteNonQuery()
                    End If
                Next
                ' The refill runs once after all deletes, so the grid shows the table's state
                ' after the whole batch.
                Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
            End If
        End If
    End Sub

    Private Sub mnuOutboxDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutboxDeleteAll.Click
        ' The send timer stays paused while the prompt is open and the table is emptied. It is
        ' switched back on whether the answer is Yes or No.
        tmrSendBox.Enabled = False
        If MsgBox("Delete All records?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Attention") = MsgBoxResult.Yes Then
            Dim ocmd As New OleDbCommand

            If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then ocn.Open()
            ocmd.Connection = ocn
            ' No WHERE clause, so every queued message is removed.
            stSQL = "DELETE FROM tbOutbox"
            ocmd.CommandText = stSQL
            ocmd.ExecuteNonQuery()
            Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
        End If
        tmrSendBox.Enabled = True
    End Sub

    Private Sub CopyMobileNumberToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMobileNumberToolStripMenuItem2.Click
        ' Copies the current row's mobile number from column 3, and does so only when the grid has
        ' rows.
        If dgOutbox.RowCount > 0 Then
            Clipboard.SetText(dgOutbox.CurrentRow.Cells(3).Value)
        End If
    End Sub

    Private Sub mnuSentResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSentResend.Click
        If dgSent.RowCount > 0 Then
            ' Only the current row's mobile number is checked, but every selected row is resent
            ' below.
            If dgSent.CurrentRow.Cells(3).Value <> "" Then
                Dim dtNow As Date
                Dim i As Long
                Dim rc As Long
                Dim stTime As String = ""
                Dim stDestination As String = ""
                Dim stMessage As String = ""
                Dim stEncodingSMS As String = ""
                ' The row count is read once before the loop, and the loop only inserts into
                ' another table, so the count stays valid for the whole loop.
                rc = dgSent.Rows.Count
                i = 0
                Dim ocmd As New OleDbCommand
                If ocn.State = ConnectionState.Closed Then ocn.Open()
                ocmd.Connection = ocn

                ' Date and time are taken once before the loop, so every message resent in one
                ' click shares the same outbox timestamp.
                dtNow = System.DateTime.Today
                stTime = TimeOfDay.ToString("HH:mm:ss")
                ' Column 3 of the sent grid holds the mobile number and column 6 the message text.
                For i = 0 To rc - 1
                    If dgSent.Rows(i).Selected Then
                        stDestination = dgSent.Rows(i).Cells(3).Value
                        stMessage = dgSent.Rows(i).Cells(6).Value
                        Dim fbyEncodingSMS As Byte
                        ' Encoding 2 is chosen when isUnicode reports the text as Unicode, and 0
                        ' otherwise. The value is written into the SQL text as a number, not bound
                        ' as a parameter.
                        If isUnicode(stMessage) Then
                            fbyEncodingSMS = 2
                            stEncodingSMS = fbyEncodingSMS.ToString()
                        Else
                            fbyEncodingSMS = 0
                            stEncodingSMS = fbyEncodingSMS.ToString()
                        End If

                        ' Placeholders are positional in OLE DB, so the four parameters must be
                        ' added in the order date, time, mobile number, message; their names are
                        ' ignored. fbyLongSMS is always 3, and stEncodingSMS fills the fbyEncodingSMS
                        ' slot with the encoding value (2 or 0).
                        ocmd.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,3," & stEncodingSMS & ",false)"
                        ' Clearing on every selected row keeps exactly four parameters bound;
                        ' without it the second insert would carry eight.
                        ocmd.Parameters.Clear()
                        ocmd.Parameters.Add("@fdtOutboxDate", OleDbType.Date).Value = dtNow
                        ocmd.Parameters.AddWithValue("@fstOutboxTime", stTime)
                        ocmd.Parameters.AddWithValue("@fstMobileNo", stDestination)
                        ocmd.Parameters.AddWithValue("@fstMessage", stMessage)
                        ocmd.ExecuteNonQuery()
                        ' The flag records that at least one row was inserted, so the refill below
                        ' runs only when something was queued.
                        blOutbox = True
                    End If
                Next
                ocmd.Dispose()
                ocmd = Nothing
                ' The outbox grid is refilled once after all inserts rather than per row. The flag
                ' is then cleared for the next resend.
                If blOutbox Then
                    Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
                    ' The refill shows the ID column again, so it is hidden here each time.
                    dgOutbox.Columns(0).Visible = False
                    blOutbox = False
                End If
            End If
        End If
    End Sub

    Private Sub mnuSentForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSentForward.Click
        ' Forwarding works on one message only. With one or no row selected, the current row is
        ' used.
        If dgSent.SelectedRows.Count > 1 Then
            MsgBox("Sorry, please forward 1 sms only!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
        Else
            ' AndAlso keeps CurrentRow from being read when the grid is empty. A row with an empty
            ' number in column 3 is not forwarded.
            If dgSent.RowCount > 0 AndAlso dgSent.CurrentRow.Cells(3).Value <> "" Then
                Dim stDestination As String = ""
                Dim stMessage As String
                stMessage = ""

                ocmd.Connection = ocn
                stDestination = dgSent.CurrentRow.Cells(3).Value
                stMessage = dgSent.CurrentRow.Cells(6).Value
                ' Switching TabControl2 to its first tab also hides the content box through
                ' TabControl2_SelectedIndexChanged.
                TabControl2.SelectedIndex = 0
                txtToMobileNo.Text = stDestination
                txtContents.Text = stMessage
                ' The caret is placed at the end so the operator can append to the forwarded text.
                txtContents.SelectionStart = txtContents.TextLength
                txtContents.Focus()
                ' ToFinalList runs after the number and text are filled in, so it sees the
                ' forwarded values.
                ToFinalList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes every selected sent row, after one confirmation, then reloads the sent grid.
    ''' </summary>
    Private Sub mnuSentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSentDelete.Click
        If dgSent.Rows.Count > 0 Then
            If dgSent.SelectedRows.Count > 0 Then
                If MsgBox("Delete this record?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
                    Dim i, rc As Integer
                    rc = dgSent.Rows.Count
                    i = 0
                    Dim ocmd As New OleDbCommand
                    If ocn.State = ConnectionState.Closed Then ocn.Open()
                    ocmd.Connection = ocn
                    ' All rows are scanned by index. The grid changes only at the refill after the
                    ' loop, so every selected row is reached.
                    For i = 0 To rc - 1
                        If dgSent.Rows(i).Selected Then
                            ' Column 0 of the sent grid holds finSentID.
                            ocmd.CommandText = "DELETE FROM tbSent WHERE finSentID=" + dgSent.Rows(i).Cells(0).Value.ToString()
                            ocmd.ExecuteNonQuery()
                        End If
                    Next
                    ' One refill after the loop shows the remaining sent messages.
                    Me.QSentTableAdapter.Fill(Me.DsSMSbox.qSent)
                End If
            Else
                MsgBox("Please select sms to delete!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
            End If
        End If
    End Sub

    Private Sub mnuSentDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSentDeleteAll.Click
        ' A single Yes removes every sent record, and the grid is then reloaded from the empty
        ' table.
        If MsgBox("Delete All records?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
            Dim ocmd As New OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd.Connection = ocn
            ' Removes every row of tbSent, not just the visible or selected ones.
            ocmd.CommandText = "DELETE FROM tbSent"
            ocmd.ExecuteNonQuery()
            Me.QSentTableAdapter.Fill(Me.DsSMSbox.qSent)
        End If
    End Sub

End Class
