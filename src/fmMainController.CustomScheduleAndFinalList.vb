' Builds recipient lists, writes scheduled SMS rows, and moves due rows from the schedule table
' tbOutboxSCD into tbOutbox. Typed numbers are split on line feeds and normalized by
' QuabelixFormat.GetValidMobileNo. They can be filtered against tbContactsUnsub and are then
' de-duplicated into lstBoxFinal2 or lstBoxFinal. The two submit handlers insert one tbOutboxSCD
' row per number for each filled reminder, counting forward from a meeting date or backward from a
' renewal date. Most lookups use the shared connection ocn, which is opened on demand and left
' open. The flags blInbox, blOutbox, blSent, blFailed and blOutboxSCD mark stale grids, which
' RefreshBox refills before clearing their flags.
Imports System.Data.OleDb

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the SMSC number typed by the user; btnSet_Click adds a leading + if needed and hands
    ''' it to objSMS.
    ''' </summary>
    Friend WithEvents txtSMSC As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Schedules meeting reminders from txtToMobileNo1 and the template in cboSMSTemplate1. It
    ''' inserts one tbOutboxSCD row per listed number for each non-empty reminder box. Each row's
    ''' date is the first meeting date plus that reminder's day count, and its time is the picker's
    ''' time of day. For example, 3 numbers with both reminders filled give 6 rows. Afterwards the
    ''' form is reset and the scheduled grid refilled.
    ''' </summary>
    Private Sub btnSubmit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit1.Click
        Dim stMobileNo, stMesgContent As String
        Dim stMessage, stBeginTime As String
        Dim lgMaxI, lgI, lgRow As Long
        Dim dt1stSMSDate, dtNewSMS As Date
        Dim cnSave As New OleDbConnection
        Dim cmSave As New OleDbCommand

        stBeginTime = ""
        stMobileNo = ""
        lgI = 0
        lgRow = 0
        lgMaxI = lstBoxFinal2.Items.Count
        stMesgContent = ""
        stMessage = ""

        'Save SMS to database - prepare
        cnSave.ConnectionString = cConStr
        ' This connection is separate from ocn, serves only the inserts below, and is disposed at
        ' the end of the handler.
        cnSave.Open()
        cmSave.Connection = cnSave

        'Validate and fill list box to insert SMS to database
        ToFinalList2(txtToMobileNo1.Text)

        ' Must run before the loops, because every row's text is built from the txtContents2 it
        ' fills.
        GetContents1Send()
        ' Read again because ToFinalList2 has just cleared and refilled lstBoxFinal2, so the count
        ' taken at the top no longer applies.
        lgMaxI = lstBoxFinal2.Items.Count

        dt1stSMSDate = cboFirstMeetDate.Value.Date
        ' Stored as a zero-padded 24-hour string, which MoveAllExpiredSCD2Outbox compares as text
        ' with the current time.
        stBeginTime = Format(cboFirstMeetDate.Value, "HH:mm:ss")


        If cbo1stReminder1.Text <> "" Then
            Dim lgRemDay1 As Long
            ' The + sign is removed before Val, so "+14" gives 14. Text that does not start with a
            ' number gives 0, which schedules the row on the meeting date itself.
            lgRemDay1 = Val(Replace(cbo1stReminder1.Text, "+", ""))
            For lgRow = 0 To lgMaxI - 1
                stMobileNo = lstBoxFinal2.Items(lgRow)
                ' GetRealContent receives both the template text and the number, so the stored
                ' message can differ per recipient.
                stMesgContent = QuabelixFormat.GetRealContent(txtContents2.Text, stMobileNo)
                dtNewSMS = dt1stSMSDate.AddDays(lgRemDay1)
                stMessage = dtNewSMS.Date.ToString("MM/dd/yyyy")
                ' OleDb binds ? markers by position, so the AddWithValue calls below must stay in
                ' column order; the alert flag is fixed at false in the SQL.
                stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,?,?,false)"
                cmSave.CommandText = stSQL
                ' Cleared on every pass because one command object is reused for all rows.
                cmSave.Parameters.Clear()
                cmSave.Parameters.AddWithValue("@OutboxSCDDate", dtNewSMS.Date)
                cmSave.Parameters.AddWithValue("@OutboxSCDTime", stBeginTime)
                cmSave.Parameters.AddWithValue("@MobileNo", stMobileNo)
                cmSave.Parameters.AddWithValue("@Message", stMesgContent)
                ' The selected indexes of the long-message and encoding boxes are stored as the
                ' flag values, so reordering those items changes what is saved.
                cmSave.Parameters.AddWithValue("@LongSMS", cboLongMsg.SelectedIndex)
                cmSave.Parameters.AddWithValue("@EncodingSMS", cboEncoding.SelectedIndex)
                cmSave.ExecuteNonQuery()
            Next
        End If

        'Save SMS to database - insert
        If cbo2ndReminder1.Text <> "" Then
            Dim lgRemDay2 As Long
            ' Same parsing as the first reminder: with the reset default "+14" these rows fall 14
            ' days after the first meeting date.
            lgRemDay2 = Val(Replace(cbo2ndReminder1.Text, "+", ""))
            For lgRow = 0 To lgMaxI - 1
                stMobileNo = lstBoxFinal2.Items(lgRow)
                stMesgContent = QuabelixFormat.GetRealContent(txtContents2.Text, stMobileNo)
                dtNewSMS = dt1stSMSDate.AddDays(lgRemDay2)
                stMessage = dtNewSMS.Date.ToString("MM/dd/yyyy")
                stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,?,?,false)"
                cmSave.CommandText = stSQL
                cmSave.Parameters.Clear()
                cmSave.Parameters.AddWithValue("@OutboxSCDDate", dtNewSMS.Date)
                cmSave.Parameters.AddWithValue("@OutboxSCDTime", stBeginTime)
                cmSave.Parameters.AddWithValue("@MobileNo", stMobileNo)
                cmSave.Parameters.AddWithValue("@Message", stMesgContent)
                cmSave.Parameters.AddWithValue("@LongSMS", cboLongMsg.SelectedIndex)
                cmSave.Parameters.AddWithValue("@EncodingSMS", cboEncoding.SelectedIndex)
                cmSave.ExecuteNonQuery()
            Next
        End If

        ' Resets the form to today with reminder offsets +1 and +14, ready for the next entry.
        cboFirstMeetDate.Value = Today.Date
        cbo1stReminder1.Text = "+1"
        cbo2ndReminder1.Text = "+14"
        txtToMobileNo1.Text = ""
        cboSMSTemplate1.Text = ""

        ' Marks the scheduled box stale, so the next RefreshBox call refills it too.
        blOutboxSCD = True

        QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
        ' Column 0 is hidden again after each fill, as with every grid in this file.
        dgScheduled.Columns(0).Visible = False

        cnSave.Dispose()
        cmSave.Dispose()

    End Sub


    ''' <summary>
    ''' Splits stToMobileNo on line feeds and rebuilds lstBoxFinal2 from each segment that
    ''' GetValidMobileNo accepts. It skips unsubscribed numbers when chkCheckUnsub is ticked and
    ''' numbers already listed. lgC marks where the current segment starts and iPoint1 the line feed
    ''' that ends it. For "111" LF "222" LF "333" the segments start at 1, 5 and 9, and the text
    ''' after the last line feed is handled as the final segment.
    ''' </summary>
    Private Sub ToFinalList2(ByVal stToMobileNo As String)
        Dim cmVal = New OleDbCommand
        Dim lgPointL, lgPointR As Long
        Dim iPoint1, iMaxC As Integer
        Dim lgC, lgE As Long
        Dim drVal As OleDbDataReader
        Dim stTempString, stTempReal, stValidNo As String
        Dim iCountRow, iTemp As Integer
        Dim i As Integer

        lgE = 0
        lgPointL = 0
        lgPointR = 0
        iPoint1 = 0
        lgC = 0
        stTempString = ""
        stTempReal = ""
        stValidNo = ""
        iCountRow = 0
        iTemp = 0
        i = 0

        iMaxC = InstanceCount(stToMobileNo, vbLf) + 1
        iPoint1 = InStr(stToMobileNo, vbLf)
        lgC = 1
        ' Cleared first, so the list holds only numbers from this call.
        lstBoxFinal2.Items.Clear()

        If iPoint1 > 0 Then
            Do Until iPoint1 <= 0
                stValidNo = ""
                i = i + 1
                ' Takes the text from lgC up to, but not including, the line feed; an empty line
                ' gives an empty segment and goes to the Else branch.
                stTempReal = Mid(stToMobileNo, lgC, iPoint1 - lgC)
                If IsNothing(stTempReal) = False And stTempReal <> "" Then
                    ' Removes carriage returns so text pasted with CR LF line ends still
                    ' validates.
                    stTempReal = Replace(stTempReal, Chr(13), "")
                    stTempReal = Replace(stTempReal, Chr(10), "")
                    If stTempReal <> "" Then
                        stValidNo = QuabelixFormat.GetValidMobileNo(stTempReal)
                    End If
                    If chkCheckUnsub.Checked = True AndAlso stValidNo <> "" Then
                        If isInUnsubList(stValidNo) = True Then
                            stValidNo = ""
                        End If
                    End If
                    If stValidNo <> "" Then
                        ' FindStringExact returns -1 when the number is absent, so a number
                        ' repeated in the input is listed once.
                        If lstBoxFinal2.FindStringExact(stValidNo) < 0 Then
                            lstBoxFinal2.Items.Add(stValidNo)
                        End If
                    End If
                    ' Steps past the line feed and searches for the next one; InStr returns 0 when
                    ' none is left.
                    lgC = iPoint1 + 1
                    iPoint1 = InStr(iPoint1 + 1, stToMobileNo, vbLf)
                    If iPoint1 = 0 Then
                        ' Once no line feed remains, the text from lgC to the end is checked as
                        ' the last segment, and the loop ends in either branch.
                        If lgC < stToMobileNo.Length Then
                            i = i + 1
                            stTempReal = Mid(stToMobileNo, lgC, stToMobileNo.Length + 1 - lgC)
                            stValidNo = QuabelixFormat.GetValidMobileNo(stTempReal)
                            If chkCheckUnsub.Checked = True Then
                                If isInUnsubList(stValidNo) = True Then
                                    stValidNo = ""
                                End If
                            End If
                            If stValidNo <> "" Then
                                If lstBoxFinal2.FindStringExact(stValidNo) < 0 Then
                                    lstBoxFinal2.Items.Add(stValidNo)
                                End If
                            End If
                            Exit Do
                        Else
                            Exit Do
                        End If
                    End If
                Else
                    ' An empty line leaves lgC at the start of that line, so the next segment
                    ' begins with its line feed; the Replace calls above strip it. With no line
                    ' feed left, the next segment runs to the end of the text.
                    If Len(stToMobileNo) > iPoint1 Then
                        iPoint1 = InStr(iPoint1 + 1, stToMobileNo, vbLf)
                        If iPoint1 = 0 Then iPoint1 = Len(stToMobileNo) + 1
                    Else
                        Exit Do
                    End If
                End If
            Loop
        Else
            ' Text without any line feed is treated as a single number; empty text leaves the list
            ' empty.
            If stToMobileNo.Length > 0 Then
                stTempReal = stToMobileNo
                stValidNo = QuabelixFormat.GetValidMobileNo(stTempReal)
                If chkCheckUnsub.Checked = True AndAlso stValidNo <> "" Then
                    If isInUnsubList(stValidNo) = True Then
                        stValidNo = ""
                    End If
                End If
                If stValidNo <> "" Then
                    If lstBoxFinal2.FindStringExact(stValidNo) < 0 Then
                        lstBoxFinal2.Items.Add(stValidNo)
                    End If
                End If
            End If
        End If

        cmVal.Dispose()
        drVal = Nothing
        cmVal = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds lstBoxFinal from the lines of txtToMobileNo and the members of the groups listed in
    ''' lstBox, with the same checks as ToFinalList2.
    ''' </summary>
    Private Sub ToFinalList()
        Dim cmGroup As New OleDbCommand
        Dim drGroup As OleDbDataReader
        ' Each line of txtToMobileNo becomes one entry, and group members are appended after them,
        ' so typed numbers come ahead of group numbers in lstBoxFinal.
        Dim stNumbers As New List(Of String)(Split(txtToMobileNo.Text, vbLf))
        Dim stValidNo As String
        Dim i As Integer

        ' ocn is shared with the other lookups in this file and stays open afterwards.
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        cmGroup.Connection = ocn
        cmGroup.CommandText = "SELECT fstMobileNo FROM tbGroupMembers WHERE fstGroupCode=?"
        For i = 0 To lstBox.Items.Count - 1
            cmGroup.Parameters.Clear()
            ' Parameters are cleared and the group code rebound for each selected group, reusing
            ' one command.
            cmGroup.Parameters.AddWithValue("@GroupCode", lstBox.Items(i).ToString)
            drGroup = cmGroup.ExecuteReader
            While drGroup.Read
                stNumbers.Add(drGroup(0).ToString)
            End While
            ' Closed after each group, before the command runs its next reader.
            drGroup.Close()
        Next
        cmGroup.Dispose()

        lstBoxFinal.Items.Clear()
        For i = 0 To stNumbers.Count - 1
            ' Strips carriage returns left by splitting CR LF text; the unsubscribe and duplicate
            ' checks that follow match ToFinalList2.
            stValidNo = QuabelixFormat.GetValidMobileNo(Replace(stNumbers(i), Chr(13), ""))
            If chkCheckUnsub.Checked = True AndAlso stValidNo <> "" Then
                If isInUnsubList(stValidNo) = True Then
                    stValidNo = ""
                End If
            End If
            If stValidNo <> "" Then
                If lstBoxFinal.FindStringExact(stValidNo) < 0 Then
                    lstBoxFinal.Items.Add(stValidNo)
                End If
            End If
        Next
        ' For example, 1234 entries show as "1,234 Number(s)".
        lblFinalCount.Text = Format(lstBoxFinal.Items.Count, "#,##0") & " Number(s)"
        drGroup = Nothing
        cmGroup = Nothing
    End Sub

    Private Sub btnToFinal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToFinal.Click
        ToFinalList()
    End Sub

    Private Sub btnClearFinal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFinal.Click
        ' The list and its count label are cleared together so the label never shows a stale
        ' count.
        lstBoxFinal.Items.Clear()
        lblFinalCount.Text = ""
    End Sub

    Private Sub btnClearGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearGroup.Click
        lstBox.Items.Clear()
    End Sub

    Private Sub btnClearMobileNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearMobileNo.Click
        ' Clears lblGrossCount together with the typed numbers.
        txtToMobileNo.Text = ""
        lblGrossCount.Text = ""
    End Sub

    ''' <summary>
    ''' True when the number is in tbContactsUnsub.
    ''' </summary>
    Private Function isInUnsubList(ByVal stMobileNo As String) As Boolean
        Dim cmUnsub As New OleDbCommand

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        cmUnsub.Connection = ocn
        cmUnsub.CommandText = "SELECT COUNT(*) FROM tbContactsUnsub WHERE fstMobileNo=?"
        ' A null number is sent as an empty string, so the query runs with an empty value instead
        ' of a null.
        cmUnsub.Parameters.AddWithValue("@MobileNo", If(stMobileNo, ""))
        ' COUNT(*) yields one row even with no match, so ExecuteScalar returns a number and any
        ' match gives True.
        isInUnsubList = (cmUnsub.ExecuteScalar > 0)
        cmUnsub.Dispose()
        cmUnsub = Nothing
    End Function

    ''' <summary>
    ''' Schedules renewal reminders like btnSubmit1_Click, but from txtToMobileNo2, the
    ''' cboSMSTemplate2 template and cboRenewalDate. It counts the reminder days backward from the
    ''' renewal date.
    ''' </summary>
    Private Sub btnSubmit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit2.Click
        Dim stMobileNo, stMesgContent As String
        Dim stMessage, stBeginTime As String
        Dim lgMaxI, lgI, lgRow As Long
        Dim dt1stSMSDate, dtNewSMS As Date
        Dim cnSave As New OleDbConnection
        Dim cmSave As New OleDbCommand

        stBeginTime = ""
        stMobileNo = ""
        lgI = 0
        lgRow = 0
        lgMaxI = lstBoxFinal2.Items.Count
        stMesgContent = ""
        stMessage = ""

        'Save SMS to database - prepare
        cnSave.ConnectionString = cConStr
        cnSave.Open()
        cmSave.Connection = cnSave

        ToFinalList2(txtToMobileNo2.Text)


        ' Writes to the same txtContents2 that the meeting reminders use, so the box holds
        ' whichever template was loaded last.
        GetContents2Send()
        lgMaxI = lstBoxFinal2.Items.Count

        dt1stSMSDate = cboRenewalDate.Value.Date
        stBeginTime = Format(cboRenewalDate.Value, "HH:mm:ss")


        If cbo1stReminder2.Text <> "" Then
            Dim lgRemDay1 As Double
            ' The minus sign is removed and the count negated below, so "-20" and "20" both give a
            ' date 20 days before the renewal date.
            lgRemDay1 = Val(Replace(cbo1stReminder2.Text, "-", ""))
            For lgRow = 0 To lgMaxI - 1
                stMobileNo = lstBoxFinal2.Items(lgRow)
                stMesgContent = QuabelixFormat.GetRealContent(txtContents2.Text, stMobileNo)
                ' For renewal date D and "-20", AddDays(-20) gives D minus 20 days, stored with
                ' the renewal picker's time of day.
                dtNewSMS = dt1stSMSDate.AddDays(lgRemDay1 * -1)
                stMessage = dtNewSMS.Date.ToString("MM/dd/yyyy")
                stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,?,?,false)"
                cmSave.CommandText = stSQL
                cmSave.Parameters.Clear()
                cmSave.Parameters.AddWithValue("@OutboxSCDDate", dtNewSMS.Date)
                cmSave.Parameters.AddWithValue("@OutboxSCDTime", stBeginTime)
                cmSave.Parameters.AddWithValue("@MobileNo", stMobileNo)
                cmSave.Parameters.AddWithValue("@Message", stMesgContent)
                cmSave.Parameters.AddWithValue("@LongSMS", cboLongMsg.SelectedIndex)
                cmSave.Parameters.AddWithValue("@EncodingSMS", cboEncoding.SelectedIndex)
                cmSave.ExecuteNonQuery()
            Next
        End If

        'Save SMS to database - insert
        If cbo2ndReminder2.Text <> "" Then
            Dim lgRemDay2 As Double
            ' With the reset default "-40" these rows fall 40 days before the renewal date.
            lgRemDay2 = Val(Replace(cbo2ndReminder2.Text, "-", ""))
            For lgRow = 0 To lgMaxI - 1
                stMobileNo = lstBoxFinal2.Items(lgRow)
                stMesgContent = QuabelixFormat.GetRealContent(txtContents2.Text, stMobileNo)
                dtNewSMS = dt1stSMSDate.AddDays(lgRemDay2 * -1)
                stMessage = dtNewSMS.Date.ToString("MM/dd/yyyy")
                stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,?,?,false)"
                cmSave.CommandText = stSQL
                cmSave.Parameters.Clear()
                cmSave.Parameters.AddWithValue("@OutboxSCDDate", dtNewSMS.Date)
                cmSave.Parameters.AddWithValue("@OutboxSCDTime", stBeginTime)
                cmSave.Parameters.AddWithValue("@MobileNo", stMobileNo)
                cmSave.Parameters.AddWithValue("@Message", stMesgContent)
                cmSave.Parameters.AddWithValue("@LongSMS", cboLongMsg.SelectedIndex)
                cmSave.Parameters.AddWithValue("@EncodingSMS", cboEncoding.SelectedIndex)
                cmSave.ExecuteNonQuery()
            Next
        End If

        ' Resets to today with offsets -20 and -40 for the next entry.
        cboRenewalDate.Value = Today.Date
        cbo1stReminder2.Text = "-20"
        cbo2ndReminder2.Text = "-40"
        txtToMobileNo2.Text = ""
        cboSMSTemplate2.Text = ""

        blOutboxSCD = True

        QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
        dgScheduled.Columns(0).Visible = False

        cmSave.Dispose()
        cnSave.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the content of the template named in cboSMSTemplate1 into txtContents2; with no
    ''' template chosen the box stays empty.
    ''' </summary>
    Private Sub GetContents1Send()
        Dim cmGetContents1 As OleDbCommand

        'Get message contents to resend
        cmGetContents1 = New OleDbCommand
        'Set the value to empty first
        txtContents2.Text = ""

        If ocn.State = ConnectionState.Closed Then
            ocn.Open()
        End If

        If cboSMSTemplate1.Text <> "" Then
            cmGetContents1.Connection = ocn
            cmGetContents1.CommandText = "SELECT fstTemplateContent FROM tbTemplates WHERE fstTemplateCode=?"
            ' The template code is matched exactly as it appears in the box.
            cmGetContents1.Parameters.AddWithValue("@TemplateCode", cboSMSTemplate1.Text)
            txtContents2.Text = cmGetContents1.ExecuteScalar
        End If

        cmGetContents1.Dispose()
        cmGetContents1 = Nothing
    End Sub

    ''' <summary>
    ''' Works like GetContents1Send but reads the template named in cboSMSTemplate2; both write to
    ''' txtContents2.
    ''' </summary>
    Private Sub GetContents2Send()
        Dim cmGetContents2 As OleDbCommand

        'Get message contents to resend
        cmGetContents2 = New OleDbCommand
        'Set the value to empty first
        txtContents2.Text = ""

        If ocn.State = ConnectionState.Closed Then
            ocn.Open()
        End If

        If cboSMSTemplate2.Text <> "" Then
            cmGetContents2.Connection = ocn
            cmGetContents2.CommandText = "SELECT fstTemplateContent FROM tbTemplates WHERE fstTemplateCode=?"
            cmGetContents2.Parameters.AddWithValue("@TemplateCode", cboSMSTemplate2.Text)
            txtContents2.Text = cmGetContents2.ExecuteScalar
        End If

        cmGetContents2.Dispose()
        cmGetContents2 = Nothing
    End Sub

    ''' <summary>
    ''' Refills cmbGroupCode with every code in tbGroups in code order. The items are cleared only
    ''' after the query has run, so a failing query leaves the old list in place. The connection
    ''' passed through cnSet is closed at the end.
    ''' </summary>
    Private Sub InitGroupCode()
        Dim cmGroupCode As New OleDbCommand
        Dim drGroupCode As OleDbDataReader
        Dim cnSend As New OleDbConnection

        cnSet(cnSend)
        cmGroupCode.CommandText = "SELECT fstGroupCode FROM tbGroups ORDER BY fstGroupCode"
        cmGroupCode.Connection = cnSend
        drGroupCode = cmGroupCode.ExecuteReader()
        cmbGroupCode.Items.Clear()
        Do While drGroupCode.Read
            cmbGroupCode.Items.Add(drGroupCode(0))
        Loop
        drGroupCode.Close()
        cmGroupCode.Dispose()
        cnSend.Close()
        drGroupCode = Nothing
        cmGroupCode = Nothing
    End Sub

    Private Sub txtMobileNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobileNo.TextChanged

    End Sub

    ''' <summary>
    ''' Normalizes txtMobileNo through GetValidMobileNo and writes the result back. It then cancels
    ''' the focus change when the number is already in tbContactsUnsub or tbContacts, naming the
    ''' registered contact.
    ''' </summary>
    Private Sub txtMobileNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMobileNo.Validating
        Dim cmValMob As New OleDbCommand
        Dim stMobileNo As String
        Dim stContactName As String
        Dim cnVal As New OleDbConnection
        Dim drVal As OleDbDataReader

        stContactName = ""
        stMobileNo = QuabelixFormat.GetValidMobileNo(txtMobileNo.Text)
        txtMobileNo.Text = stMobileNo

        cnSet(cnVal)
        cmValMob.Connection = cnVal

        cmValMob.CommandText = "SELECT fstContactName FROM tbContactsUnsub WHERE fstMobileNo=?"
        cmValMob.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
        ' Appending "" turns a missing row into an empty string, so an empty name means no
        ' unsubscribed match.
        stContactName = cmValMob.ExecuteScalar & ""
        If stContactName <> "" Then
            MsgBox("This mobile number already unsubscribed and registered as : " & stContactName, MsgBoxStyle.Information, "Warning")
            e.Cancel = True
        Else
            ' The command keeps its single parameter from the first query, so this lookup uses the
            ' same normalized number.
            cmValMob.CommandText = "SELECT * FROM tbContacts WHERE fstMobileNo=?"
            cmValMob.Connection = cnVal
            drVal = cmValMob.ExecuteReader
            If drVal.Read Then
                MsgBox("This mobile number already registered as : " & drVal("fstContactName"), MsgBoxStyle.Information, "Warning")
                e.Cancel = True
            End If
            drVal.Close()
        End If
        cmValMob.Dispose()
        cnVal.Close()
        drVal = Nothing
        cmValMob = Nothing
    End Sub

    ''' <summary>
    ''' Returns the first group in cmbGroupCode whose state is not Unchecked, so an indeterminate
    ''' item also counts; returns "" when none qualifies.
    ''' </summary>
    Private Function GetFirstCheckedGroup() As String
        Dim lgC, icount As Long

        icount = cmbGroupCode.Items.Count
        lgC = 0
        GetFirstCheckedGroup = ""

        For lgC = 0 To icount - 1
            If cmbGroupCode.GetItemCheckState(lgC) <> CheckState.Unchecked Then
                GetFirstCheckedGroup = cmbGroupCode.Items(lgC)
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Adds the contact in txtMobileNo to tbContacts under the first checked group. It then writes
    ''' a tbGroupMembers row for every checked group and clears the form. Nothing is written without
    ''' a number or at least one checked group.
    ''' </summary>
    Private Sub btnAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContact.Click
        Dim cmAddContact As New OleDbCommand
        Dim stGroupCode As String
        Dim cnVal As New OleDbConnection
        Dim i, icount As Long

        If IsDBNull(txtMobileNo.Text) = False And txtMobileNo.Text <> "" Then
            stGroupCode = GetFirstCheckedGroup()
            If stGroupCode <> "" Then
                icount = 0
                cnSet(cnVal)
                cmAddContact.Connection = cnVal
                ' Added in the order of the ? markers in the insert below; the five variable
                ' fields are stored as empty strings.
                cmAddContact.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
                cmAddContact.Parameters.AddWithValue("@GroupCode", stGroupCode)
                cmAddContact.Parameters.AddWithValue("@ContactName", txtContactName.Text)
                stSQL = "INSERT INTO tbContacts (fstMobileNo,fstGroupCode,fstContactName,fstVar1,fstVar2,fstVar3,fstVar4,fstVar5) VALUES(?,?,?,'','','','','')"
                cmAddContact.CommandText = stSQL
                cmAddContact.ExecuteNonQuery()
                'To handle more than 1 group
                icount = cmbGroupCode.Items.Count
                For i = 0 To icount - 1
                    If cmbGroupCode.GetItemCheckState(i) <> CheckState.Unchecked Then
                        cmAddContact.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES(?,?)"
                        ' Cleared because the member insert binds two values in a different order
                        ' from the contact insert.
                        cmAddContact.Parameters.Clear()
                        cmAddContact.Parameters.AddWithValue("@GroupCode", cmbGroupCode.Items(i))
                        cmAddContact.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
                        cmAddContact.ExecuteNonQuery()
                    End If
                Next
                cmAddContact.Dispose()
                cnVal.Close()
                cnVal.Dispose()
                txtMobileNo.Text = ""
                txtContactName.Text = ""
                cmbGroupCode.Text = ""
                ' Unchecks every group so the next contact starts with none selected.
                For i = 0 To icount - 1
                    cmbGroupCode.SetItemCheckState(i, CheckState.Unchecked)
                Next

            Else
                MsgBox("Please enter Group for this contact!", MsgBoxStyle.Critical, "Warning")
            End If
        Else
            MsgBox("Please enter valid mobile number!", MsgBoxStyle.Critical, "Warning")
        End If

    End Sub

    ''' <summary>
    ''' Adds a missing + to txtSMSC, so "12345" becomes "+12345". It passes the number to objSMS
    ''' only while btnConnect is disabled, which this code treats as the modem being connected.
    ''' </summary>
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click

        If txtSMSC.Text <> "" Then
            If Strings.Left(txtSMSC.Text, 1) <> "+" Then
                txtSMSC.Text = "+" + txtSMSC.Text
            End If

            If btnConnect.Enabled = False Then
                objSMS.SMSC = txtSMSC.Text
                MsgBox("SMSC number sent to modem!", MsgBoxStyle.Information, "Attention")
            Else
                MsgBox("Please connect your modem first!", MsgBoxStyle.Information, "Attention")
            End If

        Else
            MsgBox("Please enter your Telco SMSC number!", MsgBoxStyle.Critical, "Warning")
        End If

    End Sub

    Private Sub txtAutoPauseTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAutoPauseTime.TextChanged

    End Sub

    Private Sub txtAutoPauseTime_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAutoPauseTime.Validating
        ' "--" passes as no pause hour. Any other text must be a number from 0 to 23 inclusive, so
        ' "24" or "abc" cancels the focus change, while a fraction such as 5.5 is accepted.
        If txtAutoPauseTime.Text <> "--" Then
            If IsNumeric(txtAutoPauseTime.Text) Then
                Dim bPausetime As Double
                bPausetime = txtAutoPauseTime.Text
                If bPausetime < 0 Or bPausetime > 23 Then
                    MsgBox("Please enter number between 0 to 23 !", MsgBoxStyle.Critical, "Warning")
                    e.Cancel = True
                End If
            Else
                MsgBox("Please enter number between 0 to 23 !", MsgBoxStyle.Critical, "Warning")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves due scheduled rows to tbOutbox, one insert and one delete per row; when a row moved,
    ''' it refreshes the scheduled grid and the boxes. An error shows a message and stops part-way;
    ''' rows already moved stay moved.
    ''' </summary>
    Private Sub MoveAllExpiredSCD2Outbox()
        Dim cmMoveExpired As New OleDbCommand
        Dim cmDeleteOld As New OleDbCommand
        Dim blMovingData, blMoved As Boolean
        Dim drMoveExpired As OleDbDataReader

        blMovingData = False

        Try
            If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then
                ocn.Open()
            End If

            ' Picks rows dated today or earlier in time order; today's date is written into the
            ' SQL as a #...# literal through FormatDateMDY rather than bound as a parameter.
            stSQL = "SELECT * FROM tbOutboxSCD WHERE fdtOutboxSCDDate <= #" & QuabelixFormat.FormatDateMDY(Date.Today) & "# ORDER BY fstOutboxSCDTime"
            cmMoveExpired.Connection = ocn
            cmDeleteOld.Connection = ocn
            cmMoveExpired.CommandText = stSQL
            drMoveExpired = cmMoveExpired.ExecuteReader()
            While drMoveExpired.Read
                ' Every row starts out as due; only rows dated today are then checked against the
                ' clock.
                blMovingData = True
                'Check date time first
                'Stored time > current time
                If drMoveExpired("fdtOutboxSCDDate") = Date.Today Then
                    ' Both sides are zero-padded 24-hour strings, so text order equals time order:
                    ' at 08:15:00 a row for 09:30:00 stays scheduled.
                    If drMoveExpired("fstOutboxSCDTime") > Date.Now.ToString("HH:mm:ss") Then
                        blMovingData = False
                    End If
                End If
                If blMovingData = True Then
                    'Moving to tbOutbox
                    stSQL = "INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,0,0,0,'',?,?,?)"
                    cmDeleteOld.CommandText = stSQL
                    cmDeleteOld.Parameters.Clear()
                    ' The ordinals follow the tbOutboxSCD column order: 0 is the ID used by the
                    ' delete, and 1 to 7 match the insert's fields.
                    cmDeleteOld.Parameters.AddWithValue("@OutboxDate", drMoveExpired(1))
                    cmDeleteOld.Parameters.AddWithValue("@OutboxTime", drMoveExpired(2))
                    cmDeleteOld.Parameters.AddWithValue("@MobileNo", drMoveExpired(3))
                    cmDeleteOld.Parameters.AddWithValue("@Message", drMoveExpired(4))
                    cmDeleteOld.Parameters.AddWithValue("@LongSMS", drMoveExpired(5))
                    cmDeleteOld.Parameters.AddWithValue("@EncodingSMS", drMoveExpired(6))
                    cmDeleteOld.Parameters.AddWithValue("@AlertSMS", drMoveExpired(7))
                    cmDeleteOld.ExecuteNonQuery()
                    'Deleting from tbOutboxSCD (need to transfer everything)
                    stSQL = "DELETE FROM tbOutboxSCD WHERE finOutboxSCDID=?"
                    cmDeleteOld.CommandText = stSQL
                    cmDeleteOld.Parameters.Clear()
                    ' Runs only after the insert succeeded, so a failed insert leaves the row in
                    ' tbOutboxSCD.
                    cmDeleteOld.Parameters.AddWithValue("@OutboxSCDID", drMoveExpired(0))
                    cmDeleteOld.ExecuteNonQuery()
                    blMoved = True
                End If
            End While

            ' The grids are refilled only when a row moved, so a selection stays put otherwise.
            If blMoved Then
                blOutbox = True

                blOutboxSCD = True
                QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
                dgScheduled.Columns(0).Visible = False
            End If
            ' Called whether or not anything moved, so boxes marked stale elsewhere are refilled
            ' too.
            RefreshBox()
            drMoveExpired.Close()
            cmDeleteOld.Dispose()
            cmMoveExpired.Dispose()
        Catch excError As Exception
            MsgBox(excError.Message)
        End Try
        drMoveExpired = Nothing
        cmMoveExpired = Nothing
        cmDeleteOld = Nothing
    End Sub

    ''' <summary>
    ''' Moves the scheduled rows matching stWhere (its ? marks filled from values) to tbOutbox, or
    ''' only deletes them when blDeleteOnly, then refreshes the grids as MoveAllExpiredSCD2Outbox does.
    ''' </summary>
    Private Sub MoveSCD2Outbox(ByVal blDeleteOnly As Boolean, ByVal stWhere As String, ByVal ParamArray values() As Object)
        Dim cmMove As New OleDbCommand
        Dim v As Object

        Try
            If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then
                ocn.Open()
            End If
            cmMove.Connection = ocn
            ' Adds one parameter per value, in the order of the ? marks in stWhere. The same set
            ' serves both the insert and the delete, which share that WHERE text. For example,
            ' (False, "finOutboxSCDID=?", 12) moves the row with ID 12.
            For Each v In values
                cmMove.Parameters.AddWithValue("@Value", v)
            Next
            If blDeleteOnly = False Then
                cmMove.CommandText = "INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) SELECT fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,0,0,0,'',fbyLongSMS,fbyEncodingSMS,fblAlertSMS FROM tbOutboxSCD WHERE " & stWhere
                cmMove.ExecuteNonQuery()
            End If
            ' Skipped when the copy throws, so a failed copy leaves the rows scheduled.
            cmMove.CommandText = "DELETE FROM tbOutboxSCD WHERE " & stWhere
            cmMove.ExecuteNonQuery()

            ' Both flags are set even when no row matched, so RefreshBox refills both grids.
            blOutbox = True
            blOutboxSCD = True
            RefreshBox()
        Catch excError As Exception
            MsgBox(excError.Message)
        End Try
        cmMove.Dispose()
    End Sub

    ''' <summary>
    ''' Refills each box whose flag is set, hides its ID column again and clears the flag.
    ''' </summary>
    Private Sub RefreshBox()
        ' Callers set a flag and then call this method. Each marked box is refilled once per call
        ' and its flag reset, so later calls skip it until it is marked again.
        If blInbox Then
            Me.QInboxTableAdapter.Fill(Me.DsSMSbox.qInbox)
            dgInbox.Columns(0).Visible = False
            blInbox = False
        End If
        If blOutbox Then
            Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
            dgOutbox.Columns(0).Visible = False
            blOutbox = False
        End If
        If blSent Then
            Me.QSentTableAdapter.Fill(Me.DsSMSbox.qSent)
            dgSent.Columns(0).Visible = False
            blSent = False
        End If
        If blFailed Then
            Me.QFailedTableAdapter.Fill(Me.DsSMSbox.qFailed)
            dgFailed.Columns(0).Visible = False
            blFailed = False
        End If
        If blOutboxSCD Then
            Me.QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
            dgScheduled.Columns(0).Visible = False
            blOutboxSCD = False
        End If
    End Sub


End Class
