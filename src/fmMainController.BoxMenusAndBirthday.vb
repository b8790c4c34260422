' Handles the context-menu actions of the sent, failed and scheduled SMS grids, the compose box's
' variable picker, and the queueing of birthday greetings. Rows come from grid cells (column 0 the
' record ID, column 3 the mobile number, column 6 the failed grid's text) or from tbContacts. They
' are written into tbOutbox or deleted through commands on the shared connection ocn, which is
' opened on demand and never closed here. The shared flag blOutbox is set while rows are queued
' and cleared after the outbox grid is refilled. Database changes come first and the table
' adapters refill the grids afterwards, so row indices stay stable inside each loop.
Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    'MNU---------- SENT SMS --------------
    Private ocmd As New System.Data.OleDb.OleDbCommand

    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents txtToMobileNo As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Refills DsSMSbox.qFailed after failed messages are resent or deleted.
    ''' </summary>
    Friend WithEvents QFailedTableAdapter As TeldaRel.dsSMSboxTableAdapters.qFailedTableAdapter
    Friend WithEvents dgSent As System.Windows.Forms.DataGridView
    Friend WithEvents dgFailed As System.Windows.Forms.DataGridView
    Friend WithEvents finOutboxSCDid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboContactVar As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Opens the contact form pre-filled with the number of a sent message so that recipient can be
    ''' saved. It needs at least one row and exactly one selected row, and it reads the number from
    ''' column 3 of the current row.
    ''' </summary>
    Private Sub mnuSentAddContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSentAddContact.Click
        Dim stNo As String = ""
        If dgSent.RowCount <= 0 Then
            Exit Sub
        End If
        If dgSent.SelectedRows.Count = 1 Then
            Dim ContactName As String = ""
            ' A name other than getContactName's "???" means the number is already stored, so stop
            ' before the contact form opens.
            ContactName = getContactName(dgSent.CurrentRow.Cells(3).Value)
            If ContactName <> "???" Then
                MsgBox("This is number is already registered as : " & ContactName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
                Exit Sub
            End If
            ' The contact form is shown before its text box is filled, since Focus only takes
            ' effect on a visible control.
            fmContacts.Show()
            stNo = dgSent.CurrentRow.Cells(3).Value
            ' A number without a leading + gets the configured country code in front; one that
            ' already starts with + is kept as it is.
            If Strings.Left(stNo, 1) <> "+" Then
                stNo = cCountryCode & stNo
            End If
            fmContacts.txtMobileNo.Text = stNo
            fmContacts.txtMobileNo.Focus()
        Else
            MsgBox("Please select 1 sms only!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End If
    End Sub
    ''' <summary>
    ''' The row-count check keeps CurrentRow from being read on an empty grid; column 3 holds the
    ''' mobile number.
    ''' </summary>
    Private Sub CopyMobileNumberToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMobileNumberToolStripMenuItem1.Click
        If dgSent.RowCount > 0 Then
            Clipboard.SetText(dgSent.CurrentRow.Cells(3).Value)
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ImportContactFromCSV()
    End Sub
    Private Sub smsSent_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles smsSent.Opening

    End Sub
    'MNU------------ FAILED SMS ---------------
    Private Sub menuFailedResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedResend.Click
        ' Moves the selected failed messages back into tbOutbox and then deletes them from
        ' tbFailed. Date and time are captured once before the loop, so every row resent in one
        ' click gets the same timestamp.
        If dgFailed.RowCount <= 0 Then
            Exit Sub
        End If
        ' The empty-number test looks at the current row alone; the loop below goes by selection.
        If dgFailed.CurrentRow.Cells(3).Value <> "" Then
            Dim stMobile As String
            Dim stContent As String
            Dim lEncoding, t As Long
            Dim lCount As Long
            Dim d As Date
            Dim stCurrentTime As String = ""
            Dim stEncodingSMS As String
            Dim ocmd2 As System.Data.OleDb.OleDbCommand
            lCount = dgFailed.Rows.Count
            t = 0
            stMobile = ""
            stContent = ""
            stEncodingSMS = ""

            ocmd2 = New System.Data.OleDb.OleDbCommand
            ' The shared connection is opened only when it is closed and is left open for later
            ' handlers.
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd2.Connection = ocn
            d = Date.Today
            stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
            ' Walks all rows and acts on the selected ones. The grid isn't refilled until after
            ' the loop, so index t keeps pointing at the same row even as records are deleted.
            For t = 0 To lCount - 1
                If dgFailed.Rows(t).Selected = True Then
                    stMobile = dgFailed.Rows(t).Cells(3).Value
                    stContent = dgFailed.Rows(t).Cells(6).Value
                    ' Text for which isUnicode returns true is stored with encoding code 2 and any
                    ' other text with 0. The value goes into fbyEncodingSMS as a bare number.
                    If isUnicode(stContent) = True Then
                        lEncoding = 2
                        stEncodingSMS = lEncoding.ToString
                    Else
                        lEncoding = 0
                        stEncodingSMS = lEncoding.ToString
                    End If
                    ' Date and time are spliced into the SQL, with the date between # signs as a
                    ' Jet date literal, while number and text go through ? placeholders. OleDb
                    ' binds ? by position, so the two AddWithValue calls must stay in this order,
                    ' and the @ names play no part. fbyLongSMS is fixed at 3 and fblAlertSMS at
                    ' false.
                    ocmd2.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3," & stEncodingSMS & ",false)"
                    ocmd2.Parameters.Clear()
                    ' If(x, String.Empty) turns a Nothing string into empty text so the parameter
                    ' gets a value.
                    ocmd2.Parameters.AddWithValue("@MobileNo", If(stMobile, String.Empty))
                    ocmd2.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
                    ocmd2.ExecuteNonQuery()
                    ocmd2.Parameters.Clear()

                    'delete process
                    ocmd2.CommandText = "DELETE FROM tbFailed WHERE finOutboxID=" & dgFailed.Rows(t).Cells(0).Value.ToString
                    ocmd2.ExecuteNonQuery()
                    blOutbox = True
                End If
            Next
            ocmd2.Dispose()
            ocmd2 = Nothing
            ' When the loop moved at least one row, both grids are refilled, the ID column is
            ' hidden again, and the shared flag is cleared for its next user.
            If blOutbox = True Then
                QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
                dgOutbox.Columns(0).Visible = False
                blOutbox = False
                QFailedTableAdapter.Fill(DsSMSbox.qFailed)
                dgFailed.Columns(0).Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads one failed message into the compose tab (index 0) so it can be edited and sent again;
    ''' the failed record itself stays in tbFailed. More than one selected row is refused, and the
    ''' current row must have a number in column 3.
    ''' </summary>
    Private Sub menuFailedForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedForward.Click
        If dgFailed.SelectedRows.Count > 1 Then
            MsgBox("Sorry, please forward 1 sms only!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
            Exit Sub
        End If
        If dgFailed.RowCount > 0 AndAlso dgFailed.CurrentRow.Cells(3).Value <> "" Then
            Dim stMobileNo As String = ""
            Dim stMessage As String = ""
            ocmd.Connection = ocn

            stMobileNo = dgFailed.CurrentRow.Cells(3).Value
            stMessage = dgFailed.CurrentRow.Cells(6).Value

            TabControl2.SelectedIndex = 0
            txtToMobileNo.Text = stMobileNo
            txtContents.Text = stMessage
            ' The caret goes to the end of the copied text so typing continues after it.
            txtContents.SelectionStart = txtContents.TextLength
            txtContents.Focus()
            ToFinalList()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected failed records after a Yes answer, running one DELETE per row keyed by
    ''' the ID in column 0.
    ''' </summary>
    Private Sub menuFailedDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedDelete.Click
        If dgFailed.Rows.Count <= 0 Then
            Exit Sub
        End If
        If dgFailed.SelectedRows.Count <= 0 Then
            MsgBox("Please select sms to delete!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Attention")
            Exit Sub
        End If
        ' MsgBoxStyle.OkOnly is 0, so adding it to YesNo still shows Yes and No buttons. Any
        ' answer but Yes leaves the table untouched.
        If MsgBox("Delete this record?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            Dim lCount As Integer = dgFailed.Rows.Count
            Dim ocmd2 As System.Data.OleDb.OleDbCommand
            Dim lRow As Integer = 0
            ocmd2 = New System.Data.OleDb.OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd2.Connection = ocn
            ' Rows are removed from the table, not the grid, so the loop bound and the indices
            ' stay valid until the refill below.
            For lRow = 0 To lCount - 1
                If dgFailed.Rows(lRow).Selected = True Then
                    ocmd2.CommandText = "DELETE FROM tbFailed WHERE finOutboxID=" & dgFailed.Rows(lRow).Cells(0).Value.ToString
                    ocmd2.ExecuteNonQuery()
                End If
            Next
            QFailedTableAdapter.Fill(DsSMSbox.qFailed)
        End If
    End Sub
    ''' <summary>
    ''' Empties tbFailed with no WHERE clause. It runs even when the grid shows no rows, as long as
    ''' the user answers Yes.
    ''' </summary>
    Private Sub menuFailedDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedDeleteAll.Click
        If MsgBox("Delete All records?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            Dim ocmd2 As New System.Data.OleDb.OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd2.Connection = ocn
            ocmd2.CommandText = "DELETE FROM tbFailed"
            ocmd2.ExecuteNonQuery()
            QFailedTableAdapter.Fill(DsSMSbox.qFailed)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the sent grid's add-contact handler, with the number read from column 3 of the
    ''' failed grid.
    ''' </summary>
    Private Sub menuFailedAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedAddContact.Click
        Dim stNo As String = ""

        If dgFailed.RowCount <= 0 Then
            Exit Sub
        End If
        If dgFailed.SelectedRows.Count = 1 Then
            Dim ContactName As String = ""
            ContactName = getContactName(dgFailed.CurrentRow.Cells(3).Value)
            If ContactName <> "???" Then
                MsgBox("This is number is already registered as : " & ContactName, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Attention")
                Exit Sub
            End If
            fmContacts.Show()
            stNo = dgFailed.CurrentRow.Cells(3).Value
            If Strings.Left(stNo, 1) <> "+" Then
                stNo = cCountryCode & stNo
            End If
            fmContacts.txtMobileNo.Text = stNo
            fmContacts.txtMobileNo.Focus()
        Else
            MsgBox("Please select 1 sms only!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Warning")
        End If
    End Sub
    Private Sub CopyMobileNumberToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMobileNumberToolStripMenuItem3.Click
        If dgFailed.RowCount > 0 Then
            Clipboard.SetText(dgFailed.CurrentRow.Cells(3).Value)
        End If
    End Sub
    'MNU-------------SCHEDULED SMS-----------------
    Private Sub menuScheduledReschedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuScheduledReschedule.Click
        ' Return when there is no row or the current row has no scheduled date.
        If dgScheduled.RowCount <= 0 OrElse String.IsNullOrEmpty(dgScheduled.CurrentRow.Cells(1).Value) Then
            Return
        End If
        ' The date from column 1 plus the time text from column 2.
        fmRescheduleSMS.Show()
        ' .Date drops any time part of the column 1 value before the parsed time is added, so a
        ' time cell of "08:15:00" gives that day at 08:15. TimeSpan.Parse throws on a time cell it
        ' can't read.
        fmRescheduleSMS.cboReschedule.Value = CDate(dgScheduled.CurrentRow.Cells(1).Value).Date + TimeSpan.Parse(dgScheduled.CurrentRow.Cells(2).Value)
    End Sub
    ''' <summary>
    ''' Deletes the selected scheduled jobs from tbOutboxSCD, keyed by finOutboxSCDid in column 0,
    ''' then refills the grid and hides that ID column again.
    ''' </summary>
    Private Sub menuScheduledDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuScheduledDelete.Click
        If dgScheduled.Rows.Count <= 0 Then
            Exit Sub
        End If
        If dgScheduled.SelectedRows.Count <= 0 Then
            MsgBox("Please select sms to delete!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Attention")
            Exit Sub
        End If
        If MsgBox("Delete this record?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            Dim lCount As Integer = dgScheduled.Rows.Count
            Dim ocmd2 As System.Data.OleDb.OleDbCommand
            Dim lRow As Integer = 0
            ocmd2 = New System.Data.OleDb.OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd2.Connection = ocn
            For lRow = 0 To lCount - 1
                If dgScheduled.Rows(lRow).Selected = True Then
                    ocmd2.CommandText = "DELETE FROM tbOutboxSCD WHERE finOutboxSCDid=" & dgScheduled.Rows(lRow).Cells(0).Value.ToString
                    ocmd2.ExecuteNonQuery()
                End If
            Next
            QOutboxSCDTableAdapter.Fill(DsSMSbox.qOutboxSCD)
            dgScheduled.Columns(0).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Clears all of tbOutboxSCD after confirmation, whatever the grid shows.
    ''' </summary>
    Private Sub menuScheduledDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuScheduledDeleteAll.Click
        If MsgBox("Delete All records?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            Dim ocmd2 As New System.Data.OleDb.OleDbCommand
            If ocn.State = ConnectionState.Closed Then ocn.Open()
            ocmd2.Connection = ocn
            ocmd2.CommandText = "DELETE FROM tbOutboxSCD"
            ocmd2.ExecuteNonQuery()
            QOutboxSCDTableAdapter.Fill(DsSMSbox.qOutboxSCD)
            dgScheduled.Columns(0).Visible = False
        End If
    End Sub
    Private Sub DeleteAllExpiredJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllExpiredJobsToolStripMenuItem.Click
        If MsgBox("Delete All expired jobs?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            ' True is passed only by the two delete-expired handlers and False by the send-out
            ' ones. The ? placeholders take the values that follow the filter, in order: here
            ' today, today and the current time. Times are zero-padded 24-hour text, so text order
            ' matches clock order. At 14:30:00 a job today at "09:00:00" matches and one at
            ' "18:00:00" doesn't, while every job dated before today matches.
            MoveSCD2Outbox(True, "fdtOutboxSCDDate < ? OR (fdtOutboxSCDDate = ? AND fstOutboxSCDTime <= ?)", Date.Today, Date.Today, Date.Now.ToString("HH:mm:ss"))
        End If
    End Sub
    Private Sub DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem.Click
        If MsgBox("Delete All today's expired jobs?", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Attention") = MsgBoxResult.Yes Then
            ' Same as above, but limited to today's jobs at or before the current time.
            MoveSCD2Outbox(True, "fdtOutboxSCDDate = ? AND fstOutboxSCDTime <= ?", Date.Today, Date.Now.ToString("HH:mm:ss"))
        End If
    End Sub
    Private Sub SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem.Click
        ' The send-out handlers ask for no confirmation. This one takes all of today's jobs
        ' whatever their time. The next two split that set into jobs strictly after the current
        ' time and jobs at or before it, so together they cover the same rows.
        MoveSCD2Outbox(False, "fdtOutboxSCDDate = ?", Date.Today)
    End Sub
    Private Sub SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem.Click
        MoveSCD2Outbox(False, "fdtOutboxSCDDate = ? AND fstOutboxSCDTime > ?", Date.Today, Date.Now.ToString("HH:mm:ss"))
    End Sub
    Private Sub SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem.Click
        MoveSCD2Outbox(False, "fdtOutboxSCDDate = ? AND fstOutboxSCDTime <= ?", Date.Today, Date.Now.ToString("HH:mm:ss"))
    End Sub
    Private Sub SendOutAllTomorrowsScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllTomorrowsScheduleToolStripMenuItem.Click
        ' AddDays(1) rolls over month and year ends, so on the last day of a month the filter asks
        ' for day 1 of the next.
        MoveSCD2Outbox(False, "fdtOutboxSCDDate = ?", Date.Today.AddDays(1))
    End Sub
    Private Sub SendOutAllThisMonthsScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllThisMonthsScheduleToolStripMenuItem.Click
        Dim dtFirst As New Date(Date.Today.Year, Date.Today.Month, 1)
        ' Half-open range from day 1 of this month up to, but not including, day 1 of the next. In
        ' December AddMonths(1) gives January of the next year, so no month length is needed.
        MoveSCD2Outbox(False, "fdtOutboxSCDDate >= ? AND fdtOutboxSCDDate < ?", dtFirst, dtFirst.AddMonths(1))
    End Sub
    Private Sub SendOutAllExpiredJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendOutAllExpiredJobsToolStripMenuItem.Click
        MoveAllExpiredSCD2Outbox()
    End Sub
    ''' <summary>
    ''' In the scheduled grid the mobile number sits in column 4, not column 3 as in the sent and
    ''' failed grids.
    ''' </summary>
    Private Sub CopyMobileNumberToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMobileNumberToolStripMenuItem4.Click
        If dgScheduled.RowCount > 0 Then
            Clipboard.SetText(dgScheduled.CurrentRow.Cells(4).Value)
        End If
    End Sub
    ''' <summary>
    ''' Appends the chosen item's text to the end of the message, not at the caret, and then puts
    ''' the caret after it. SelectedIndexChanged fires only when the index changes, so picking the
    ''' item that is already selected adds nothing.
    ''' </summary>
    Private Sub cboContactVar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboContactVar.SelectedIndexChanged
        txtContents.Text = txtContents.Text & cboContactVar.Text
        txtContents.SelectionStart = txtContents.Text.Length
        txtContents.Focus()
    End Sub
    Private Sub UnsubscribedContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnsubscribedContactsToolStripMenuItem.Click
        fmUnsubContacts.Show()
    End Sub
    '==============================================================================================================================
    'Send Birthday SMS
    Private Sub SendBirthdaySMS()
        ' Queues today's birthday greetings once the configured send time is reached. Both the
        ' template text and the time setting must be filled in, otherwise nothing happens.
        If txtBirthdaySMSText.Text = "" Or txtBirthdaySMStime.Text = "" Then
            Exit Sub
        End If
        ' This is a plain text comparison, so it matches clock order only while the setting uses
        ' the same zero-padded HH:mm:ss form. At "14:29:59" with a setting of "14:30:00" the
        ' method returns.
        If TimeOfDay.ToString("HH:mm:ss") < txtBirthdaySMStime.Text Then Exit Sub
        Dim d As Date
        Dim iDay As Integer
        Dim iMonth As Integer
        Dim ocmd2, ocmd3 As System.Data.OleDb.OleDbCommand
        Dim drBirthdate As System.Data.OleDb.OleDbDataReader
        Dim stCurrentTime As String
        Dim stContent As String

        ocmd2 = New System.Data.OleDb.OleDbCommand
        ocmd3 = New System.Data.OleDb.OleDbCommand
        iDay = Date.Today.Day
        iMonth = Date.Today.Month
        stCurrentTime = ""
        stContent = ""
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        d = Date.Today
        stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
        ' The padded hour is compared with the first two characters of the setting. Hour 14
        ' matches "14:30:00", so together with the check above the pass runs between 14:30:00 and
        ' 14:59:59.
        If TimeOfDay.ToString("HH") = Strings.Left(txtBirthdaySMStime.Text, 2) Then
            ocmd2.Connection = ocn
            ocmd3.Connection = ocn
            ' Picks flagged contacts whose birthday day and month equal today's and whose last
            ' greeting date is before today or missing. Each match is stamped with today below, so
            ' a later call the same day finds nobody new.
            stSQL = "SELECT fstMobileNo FROM tbContacts WHERE fblSendBirthdaySMS=TRUE AND DAY(fdtBirthdate)=" & iDay.ToString & " AND MONTH(fdtBirthDate)=" & iMonth.ToString & " AND (fdtLastBirthdaySMS < #" & FormatDateMDY(Date.Today) & "# OR fdtLastBirthDaySMS IS NULL)"
            ocmd2.CommandText = stSQL
            drBirthdate = ocmd2.ExecuteReader
            While drBirthdate.Read
                ' The greeting text comes from GetRealContent, applied to the template and the
                ' contact's number.
                stContent = GetRealContent(txtBirthdaySMSText.Text, drBirthdate("fstMobileNo"))

                ' Greetings are queued with encoding 0, unlike the resend handlers, which test the
                ' text with isUnicode.
                stSQL = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) " & _
                                                              "VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3,0,false)"
                ocmd3.CommandText = stSQL
                ocmd3.Parameters.Clear()
                ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
                ocmd3.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
                ocmd3.ExecuteNonQuery()

                ' The stamp is keyed by number, so every contact row that holds that number is
                ' marked at once.
                stSQL = "UPDATE tbContacts SET fdtLastBirthdaySMS=#" & FormatDateMDY(d) & "# WHERE fstMobileNo=?"
                ocmd3.CommandText = stSQL
                ocmd3.Parameters.Clear()
                ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
                ocmd3.ExecuteNonQuery()
                blOutbox = True
            End While

            ' The outbox grid is refilled only when something was queued.
            If blOutbox = True Then
                QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
                dgOutbox.Columns(0).Visible = False
                blOutbox = False
            End If
            ' The reader is closed after the loop; the shared connection stays open.
            drBirthdate.Close()
            ocmd2.Dispose()
            ocmd3.Dispose()
            drBirthdate = Nothing
            ocmd2 = Nothing
            ocmd3 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Queues the greeting for every flagged contact born in the current month who hasn't been
    ''' stamped yet, ignoring the send-time setting. Each contact is stamped with 31 December of
    ''' this year. The "&lt; today" test then keeps them out for the rest of the year and lets them
    ''' in again from 1 January.
    ''' </summary>
    Private Sub SendThisMonthBirthdaySMS()
        Dim d As Date
        Dim iDay As Integer
        Dim iMonth As Integer
        Dim dtYearEnd As Date
        Dim ocmd2 As New System.Data.OleDb.OleDbCommand
        Dim ocmd3 As New System.Data.OleDb.OleDbCommand
        Dim drBirthdate As System.Data.OleDb.OleDbDataReader
        Dim stCurrentTime As String
        Dim stContent As String
        iDay = Date.Today.Day
        iMonth = Date.Today.Month
        stCurrentTime = ""
        stContent = ""

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        dtYearEnd = New Date(Date.Today.Year, 12, 31)
        d = Date.Today
        stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
        ocmd2.Connection = ocn
        ocmd3.Connection = ocn
        ' Day isn't filtered here, so birthdays already past this month are included too.
        stSQL = "SELECT fstMobileNo FROM tbContacts WHERE fblSendBirthdaySMS=TRUE AND MONTH(fdtBirthDate)=" & iMonth.ToString & " AND (fdtLastBirthdaySMS < #" & FormatDateMDY(Date.Today) & "# OR fdtLastBirthDaySMS IS NULL)"
        ocmd2.CommandText = stSQL
        drBirthdate = ocmd2.ExecuteReader
        While drBirthdate.Read
            stContent = GetRealContent(txtBirthdaySMSText.Text, drBirthdate("fstMobileNo"))

            stSQL = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) " & _
                                                          "VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3,0,false)"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
            ocmd3.ExecuteNonQuery()

            stSQL = "UPDATE tbContacts SET fdtLastBirthdaySMS=#" & FormatDateMDY(dtYearEnd) & "# WHERE fstMobileNo=?"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.ExecuteNonQuery()
            blOutbox = True
        End While

        If blOutbox = True Then
            QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
            dgOutbox.Columns(0).Visible = False
            blOutbox = False
        End If
        drBirthdate.Close()
        ocmd2.Dispose()
        ocmd3.Dispose()
        drBirthdate = Nothing
        ocmd2 = Nothing
        ocmd3 = Nothing
    End Sub
    ''' <summary>
    ''' Same queueing as SendBirthdaySMS for today's birthdays, but without the time-of-day gate.
    ''' Each contact is stamped with this year's 31 December rather than today, so every birthday
    ''' query here skips them until the year turns.
    ''' </summary>
    Private Sub SendTodayBirthdaySMS()
        Dim d As Date
        Dim iDay As Integer
        Dim iMonth As Integer
        Dim dtYearEnd As Date
        Dim ocmd2 As New System.Data.OleDb.OleDbCommand
        Dim ocmd3 As New System.Data.OleDb.OleDbCommand
        Dim drBirthdate As System.Data.OleDb.OleDbDataReader
        Dim stCurrentTime As String
        Dim stContent As String
        iDay = Date.Today.Day
        iMonth = Date.Today.Month
        stCurrentTime = ""
        stContent = ""

        If ocn.State = ConnectionState.Closed Then ocn.Open()
        dtYearEnd = New Date(Date.Today.Year, 12, 31)
        d = Date.Today
        stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
        ocmd2.Connection = ocn
        ocmd3.Connection = ocn
        stSQL = "SELECT fstMobileNo FROM tbContacts WHERE fblSendBirthdaySMS=TRUE AND MONTH(fdtBirthDate)=" & iMonth.ToString & " AND DAY(fdtBirthDate)=" & iDay.ToString & " AND (fdtLastBirthdaySMS < #" & FormatDateMDY(Date.Today) & "# OR fdtLastBirthDaySMS IS NULL)"
        ocmd2.CommandText = stSQL
        drBirthdate = ocmd2.ExecuteReader
        While drBirthdate.Read
            stContent = GetRealContent(txtBirthdaySMSText.Text, drBirthdate("fstMobileNo"))

            stSQL = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) " & _
                                                          "VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3,0,false)"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
            ocmd3.ExecuteNonQuery()

            stSQL = "UPDATE tbContacts SET fdtLastBirthdaySMS=#" & FormatDateMDY(dtYearEnd) & "# WHERE fstMobileNo=?"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.ExecuteNonQuery()
            blOutbox = True
        End While

        If blOutbox = True Then
            QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
            dgOutbox.Columns(0).Visible = False
            blOutbox = False
        End If
        drBirthdate.Close()
        ocmd2.Dispose()
        ocmd3.Dispose()
        drBirthdate = Nothing
        ocmd2 = Nothing
        ocmd3 = Nothing
    End Sub
    ''' <summary>
    ''' Queues greetings in advance for contacts born in the month after the current one.
    ''' </summary>
    Private Sub SendNextMonthBirthdaySMS()
        Dim d As Date
        Dim iDay As Integer
        Dim iMonth As Integer
        Dim iYear As Integer
        Dim dtYearEnd As Date
        Dim ocmd2 As New System.Data.OleDb.OleDbCommand
        Dim ocmd3 As New System.Data.OleDb.OleDbCommand
        Dim drBirthdate As System.Data.OleDb.OleDbDataReader
        Dim stCurrentTime As String
        Dim stContent As String
        iDay = Date.Today.Day
        iMonth = Date.Today.Month
        stCurrentTime = ""
        stContent = ""
        iYear = 0
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ' The month wraps from 12 to 1; the stamp's year is chosen below.
        If iMonth = 12 Then
            iMonth = 1
        Else : iMonth = iMonth + 1
        End If
        iYear = Date.Today.Year
        ' iMonth already holds the target month here. Target 1 (run in December) uses next year's
        ' 31 December; a run in November targets this year's December and, like a run in May
        ' for month 6, keeps this year.
        If iMonth = 1 Then
            iYear = Date.Today.Year + 1
        End If
        dtYearEnd = New Date(iYear, 12, 31)
        d = Date.Today
        stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
        ocmd2.Connection = ocn
        ocmd3.Connection = ocn
        ' The "< today" test still uses today's date. A contact stamped in an earlier year, or
        ' never stamped, qualifies. One stamped with this year's 31 December, as
        ' SendThisMonthBirthdaySMS and SendTodayBirthdaySMS do, doesn't.
        stSQL = "SELECT fstMobileNo FROM tbContacts WHERE fblSendBirthdaySMS=TRUE AND MONTH(fdtBirthDate)=" & iMonth.ToString & " AND (fdtLastBirthdaySMS < #" & FormatDateMDY(Date.Today) & "# OR fdtLastBirthDaySMS IS NULL)"
        ocmd2.CommandText = stSQL
        drBirthdate = ocmd2.ExecuteReader
        While drBirthdate.Read
            stContent = GetRealContent(txtBirthdaySMSText.Text, drBirthdate("fstMobileNo"))

            stSQL = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) " & _
                                                          "VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3,0,false)"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
            ocmd3.ExecuteNonQuery()

            ' Stamping the target year's 31 December keeps these contacts out of every birthday
            ' query until that year is over. They aren't greeted a second time when their month
            ' actually arrives.
            stSQL = "UPDATE tbContacts SET fdtLastBirthdaySMS=#" & FormatDateMDY(dtYearEnd) & "# WHERE fstMobileNo=?"
            ocmd3.CommandText = stSQL
            ocmd3.Parameters.Clear()
            ocmd3.Parameters.AddWithValue("@MobileNo", drBirthdate("fstMobileNo").ToString)
            ocmd3.ExecuteNonQuery()
            blOutbox = True
        End While

        If blOutbox = True Then
            QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
            dgOutbox.Columns(0).Visible = False
            blOutbox = False
        End If
        drBirthdate.Close()
        ocmd2.Dispose()
        ocmd3.Dispose()
        drBirthdate = Nothing
        ocmd2 = Nothing
        ocmd3 = Nothing
    End Sub

    ''' <summary>
    ''' Like the resend handler, but moves every row in the failed grid, selected or not, without
    ''' checking the current row's number cell first.
    ''' </summary>
    Private Sub menuFailedResendAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuFailedResendAll.Click
        If dgFailed.RowCount <= 0 Then
            Exit Sub
        End If
        Dim stMobile As String
        Dim stContent As String
        Dim lEncoding, t As Long
        Dim lCount As Long
        Dim d As Date
        Dim stCurrentTime As String = ""
        Dim stEncodingSMS As String
        Dim ocmd2 As System.Data.OleDb.OleDbCommand

        stMobile = ""
        stContent = ""
        stEncodingSMS = ""

        lCount = dgFailed.Rows.Count
        t = 0

        ocmd2 = New System.Data.OleDb.OleDbCommand
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd2.Connection = ocn
        d = Date.Today
        stCurrentTime = TimeOfDay.ToString("HH:mm:ss")
        ' Each row goes through the same insert-then-delete order as in the resend handler, and
        ' its text is tested for encoding on its own.
        For t = 0 To lCount - 1
            stMobile = dgFailed.Rows(t).Cells(3).Value
            stContent = dgFailed.Rows(t).Cells(6).Value
            If isUnicode(stContent) = True Then
                lEncoding = 2
                stEncodingSMS = lEncoding.ToString
            Else
                lEncoding = 0
                stEncodingSMS = lEncoding.ToString
            End If
            ocmd2.CommandText = "INSERT INTO tbOutbox(fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & FormatDateMDY(d) & "#,'" & stCurrentTime & "',?,?,3," & stEncodingSMS & ",false)"
            ocmd2.Parameters.Clear()
            ocmd2.Parameters.AddWithValue("@MobileNo", If(stMobile, String.Empty))
            ocmd2.Parameters.AddWithValue("@Message", If(stContent, String.Empty))
            ocmd2.ExecuteNonQuery()
            ocmd2.Parameters.Clear()
            'delete process
            ocmd2.CommandText = "DELETE FROM tbFailed WHERE finOutboxID=" & dgFailed.Rows(t).Cells(0).Value.ToString
            ocmd2.ExecuteNonQuery()
            blOutbox = True
        Next
        ocmd2.Dispose()
        ocmd2 = Nothing
        If blOutbox = True Then
            QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
            dgOutbox.Columns(0).Visible = False
            blOutbox = False
            QFailedTableAdapter.Fill(DsSMSbox.qFailed)
            dgFailed.Columns(0).Visible = False
        End If
    End Sub
End Class
