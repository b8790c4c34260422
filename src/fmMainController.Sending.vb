' Queues SMS messages typed on the form into database tables, then sends the queued ones through
' objSMS. btnSend_Click chooses a path. SendStandard writes tbOutbox rows for immediate sending,
' while SendScheduled and SendRepeating write tbOutboxSCD rows dated from the pickers. The
' combo-box handlers keep those pickers in step with the choices. SendOutbox reads pending
' tbOutbox rows and moves each outcome into tbSent or tbFailed. Each path that writes a table sets
' the matching bl flag and, for the two queue tables, refills that grid's adapter.
Imports System.Data.OleDb

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used by SendOutbox. The three Send* methods declare a local stSQL that hides this field
    ''' inside them.
    ''' </summary>
    Private stSQL As String
    ''' <summary>
    ''' Each is set to True in this file right after rows are written to its table (tbOutbox,
    ''' tbSent, tbOutboxSCD, tbFailed), and nothing in this file sets them back to False.
    ''' </summary>
    Private blOutbox, blSent, blOutboxSCD, blFailed, blInbox As Boolean

    Friend WithEvents txtContents As System.Windows.Forms.RichTextBox
    Friend WithEvents DsSMSbox As TeldaRel.dsSMSbox
    Friend WithEvents QOutboxTableAdapter As TeldaRel.dsSMSboxTableAdapters.qOutboxTableAdapter
    Friend WithEvents dgOutbox As System.Windows.Forms.DataGridView
    Friend WithEvents chkAlert As System.Windows.Forms.CheckBox
    Friend WithEvents cboLongMsg As System.Windows.Forms.ComboBox
    Friend WithEvents chkSchedule As System.Windows.Forms.CheckBox
    Friend WithEvents cboCustomSendDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboTime2Send As System.Windows.Forms.ComboBox
    Friend WithEvents cboDay2Send As System.Windows.Forms.ComboBox
    Friend WithEvents txtRepeatingTimes As System.Windows.Forms.TextBox
    Friend WithEvents cboRepeatingJob As System.Windows.Forms.ComboBox
    Friend WithEvents cboRepeatingStartDateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents QOutboxSCDTableAdapter As TeldaRel.dsSMSboxTableAdapters.qOutboxSCDTableAdapter
    Friend WithEvents dgScheduled As System.Windows.Forms.DataGridView
    Friend WithEvents lstBoxFinal As System.Windows.Forms.ListBox
    Friend WithEvents fblRetry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnReg As System.Windows.Forms.Button

    ''' <summary>
    ''' Inserts one tbOutbox row per entry in lstBoxFinal on a connection opened and closed here.
    ''' Every row gets finStatus 0, which is what SendOutbox selects, so the rows wait until
    ''' SendOutbox runs. The message text comes from GetRealContent, which is given the template and
    ''' that row's number.
    ''' </summary>
    Private Sub SendStandard()
        Dim i As Long
        Dim jmlData As Long
        Dim stMobileNo As String = ""
        Dim ocn As New System.Data.OleDb.OleDbConnection
        Dim ocmOutbox As New System.Data.OleDb.OleDbCommand
        Dim ocmSent As New System.Data.OleDb.OleDbCommand
        Dim stSQL As String = ""
        Dim stSendDate, stRealContent, stSendTime As String
        stSendDate = "" : stSendTime = ""
        jmlData = 0
        ocn.ConnectionString = cConStr
        ocn.Open()
        ocmOutbox.Connection = ocn
        ocmSent.Connection = ocn


        ' The date and time are read once, before the loop, so every row in one batch carries the
        ' same stamp.
        stSendDate = getTodayDateStrMDY()
        stSendTime = getNowTimeStr()
        jmlData = Me.lstBoxFinal.Items.Count
        oBar.Visible = True
        oBar.Value = 0

        For i = 0 To Me.lstBoxFinal.Items.Count - 1
            ' Progress in percent after each number: with 4 numbers it goes 25, 50, 75, 100.
            ' jmlData cannot be zero here because btnSend_Click only calls this when the list is
            ' not empty.
            oBar.Value = ((i + 1) / jmlData) * 100
            stMobileNo = Me.lstBoxFinal.Items(i)
            ' A number longer than 20 characters gets a message box and no row, and the loop goes
            ' on with the next number.
            If Len(stMobileNo) <= 20 Then
                stRealContent = GetRealContent(Me.txtContents.Text, stMobileNo)
                ' OleDb binds the ? markers by position and ignores parameter names, so the two
                ' AddWithValue calls must stay in the order number, then message. The long-message
                ' and encoding settings are stored as the combo indexes, and alert as the
                ' Boolean's True/False text.
                stSQL = "INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & stSendDate & "#,'" & stSendTime & "',?,?,0,0,0,''," & Me.cboLongMsg.SelectedIndex.ToString & "," & Me.cboEncoding.SelectedIndex.ToString & "," & Me.chkAlert.Checked.ToString & ")"
                ocmOutbox.CommandText = stSQL
                ' The same command object is reused on every pass, so the previous number's
                ' parameters must be removed first. Otherwise the list grows and the positional
                ' binding no longer matches.
                ocmOutbox.Parameters.Clear()
                ocmOutbox.Parameters.AddWithValue("@MobileNo", stMobileNo)
                ocmOutbox.Parameters.AddWithValue("@Message", stRealContent)
                ocmOutbox.ExecuteNonQuery()
            Else
                MsgBox("Mobile no. : " & stMobileNo & " is too long, maximum 20 digits allowed!", MsgBoxStyle.Critical, "Warning")
            End If

        Next
        Me.oBar.Visible = False
        ocmOutbox.Dispose()
        ocmSent.Dispose()
        ocn.Close()
        ocn.Dispose()

        ' Sets the flag and reloads qOutbox only once, after the whole batch. Column 0 is hidden
        ' again after the Fill.
        blOutbox = True
        Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
        Me.dgOutbox.Columns(0).Visible = False
    End Sub


    ''' <summary>
    ''' Like SendStandard, but rows go to tbOutboxSCD with the date and time from cboCustomSendDate,
    ''' and no finStatus is written. No length check is made on the numbers here. A time picked at
    ''' 14:05:30.5 is stored as "14:05:30".
    ''' </summary>
    Private Sub SendScheduled()
        Dim i As Long
        Dim jmlData As Long
        Dim stMobileNo As String = ""
        Dim ocn As New System.Data.OleDb.OleDbConnection
        Dim ocmOutbox As New System.Data.OleDb.OleDbCommand
        Dim ocmSent As New System.Data.OleDb.OleDbCommand
        Dim stSQL As String = ""
        Dim stSendDate, stRealContent, stSendTime As String
        stSendDate = "" : stSendTime = "" : stRealContent = ""
        jmlData = 0
        ocn.ConnectionString = cConStr
        ocn.Open()
        ocmOutbox.Connection = ocn
        ocmSent.Connection = ocn


        stSendDate = Me.cboCustomSendDate.Value.Date.ToString("MM/dd/yyyy")
        stSendTime = Me.cboCustomSendDate.Value.TimeOfDay.ToString()
        ' As in SendRepeating: "hh:mm:ss" without the fractional seconds a picked time carries.
        stSendTime = Microsoft.VisualBasic.Left(stSendTime, 8)

        oBar.Visible = True
        oBar.Value = 0
        jmlData = Me.lstBoxFinal.Items.Count
        For i = 0 To Me.lstBoxFinal.Items.Count - 1
            oBar.Value = ((i + 1) / jmlData) * 100
            stMobileNo = Me.lstBoxFinal.Items(i)
            stRealContent = GetRealContent(Me.txtContents.Text, stMobileNo)
            stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & stSendDate & "#,'" & stSendTime & "',?,?," & Me.cboLongMsg.SelectedIndex.ToString & "," & Me.cboEncoding.SelectedIndex.ToString & "," & Me.chkAlert.Checked.ToString & ")"
            ocmOutbox.CommandText = stSQL
            ocmOutbox.Parameters.Clear()
            ocmOutbox.Parameters.AddWithValue("@MobileNo", stMobileNo)
            ocmOutbox.Parameters.AddWithValue("@Message", stRealContent)
            ocmOutbox.ExecuteNonQuery()
        Next

        Me.oBar.Visible = False
        ocmOutbox.Dispose()
        ocmSent.Dispose()
        ocn.Close()
        ocn.Dispose()

        ' Reloads qOutboxSCD so dgScheduled shows the new rows.
        blOutboxSCD = True
        Me.QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
        Me.dgScheduled.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' Writes txtRepeatingTimes batches into tbOutboxSCD, one row per number in each batch. All
    ''' batches share the start time of day, while the date moves on after each batch by the
    ''' interval chosen in cboRepeatingJob. Example: start 31 Jan, index 3, three times gives 31
    ''' Jan, then 28 Feb (or 29 in a leap year, since DateAdd clamps to month end), then 28 Mar,
    ''' because each step adds to the already clamped date.
    ''' </summary>
    Private Sub SendRepeating()

        Dim i As Long
        Dim jmlData As Long
        Dim j As Long
        Dim stMobileNo As String = ""

        Dim ocn As New System.Data.OleDb.OleDbConnection
        Dim ocmOutbox As New System.Data.OleDb.OleDbCommand
        Dim ocmSent As New System.Data.OleDb.OleDbCommand
        Dim stSQL As String = ""
        Dim stSendDate, stRealContent, stSendTime As String
        Dim dtStart As DateTime

        stSendDate = "" : stSendTime = "" : stRealContent = ""
        jmlData = 0
        ocn.ConnectionString = cConStr
        ocn.Open()
        ocmOutbox.Connection = ocn
        ocmSent.Connection = ocn

        ' Only the date part is advanced from batch to batch. The time is kept apart as the string
        ' built below.
        dtStart = Me.cboRepeatingStartDateTime.Value.Date

        stSendTime = Me.cboRepeatingStartDateTime.Value.TimeOfDay.ToString()
        stSendTime = Microsoft.VisualBasic.Left(stSendTime, 8)

        oBar.Visible = True
        oBar.Value = 0
        jmlData = Me.lstBoxFinal.Items.Count
        ' CInt throws if the text is not a number. A count of 0 or less runs no batches, and the
        ' grid is refilled anyway.
        For j = 1 To CInt(Me.txtRepeatingTimes.Text)
            ' Progress moves once per batch, not per number: with 4 repeats it shows 25, 50, 75,
            ' 100.
            oBar.Value = j / CInt(Me.txtRepeatingTimes.Text) * 100
            stSendDate = dtStart.ToString("MM/dd/yyyy")
            For i = 0 To Me.lstBoxFinal.Items.Count - 1


                stMobileNo = Me.lstBoxFinal.Items(i)
                stRealContent = GetRealContent(Me.txtContents.Text, stMobileNo)
                stSQL = "INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & stSendDate & "#,'" & stSendTime & "',?,?," & Me.cboLongMsg.SelectedIndex.ToString & "," & Me.cboEncoding.SelectedIndex.ToString & "," & Me.chkAlert.Checked.ToString & ")"
                ocmOutbox.CommandText = stSQL
                ocmOutbox.Parameters.Clear()
                ocmOutbox.Parameters.AddWithValue("@MobileNo", stMobileNo)
                ocmOutbox.Parameters.AddWithValue("@Message", stRealContent)
                ocmOutbox.ExecuteNonQuery()

            Next i
            ' Index 1 adds a day, 2 a week, 3 to 7 add 1, 3, 6 or 9 months or a year. Any other
            ' index leaves dtStart unchanged, so every batch gets the same date.
            Select Case Me.cboRepeatingJob.SelectedIndex


                Case 1
                    dtStart = DateAdd(DateInterval.Day, 1, dtStart)
                Case 2
                    dtStart = DateAdd(DateInterval.Day, 7, dtStart)
                Case 3
                    dtStart = DateAdd(DateInterval.Month, 1, dtStart)
                Case 4
                    dtStart = DateAdd(DateInterval.Month, 3, dtStart)
                Case 5
                    dtStart = DateAdd(DateInterval.Month, 6, dtStart)
                Case 6
                    dtStart = DateAdd(DateInterval.Month, 9, dtStart)
                Case 7
                    dtStart = DateAdd(DateInterval.Year, 1, dtStart)
            End Select
        Next j
        Me.oBar.Visible = False
        ocmOutbox.Dispose()
        ocmSent.Dispose()
        ocn.Close()
        ocn.Dispose()

        blOutboxSCD = True
        Me.QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)
        Me.dgScheduled.Columns(0).Visible = False

    End Sub

    ''' <summary>
    ''' The date/time and repeating-job groups can only be edited while scheduling is checked.
    ''' btnSend_Click reads the same checkbox to choose between scheduling and immediate sending.
    ''' </summary>
    Private Sub chkSchedule_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSchedule.CheckedChanged
        Me.groupboxDateTime.Enabled = Me.chkSchedule.Checked
        Me.groupboxRepeatingJob.Enabled = Me.chkSchedule.Checked
    End Sub

    ''' <summary>
    ''' Sets cboCustomSendDate, which SendScheduled reads, from the day (today plus 0 to 4 days) and
    ''' the time chosen. "Custom date" or "Custom Time" leaves that part to the picker and enables it.
    ''' </summary>
    Private Sub cboDay2Send_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDay2Send.SelectedIndexChanged, cboTime2Send.SelectedIndexChanged
        ' Starts from the picker's current value, so a part the combos do not set, date or time,
        ' is kept as the user left it.
        Dim dtSend As DateTime = Me.cboCustomSendDate.Value
        ' Example: today 10 Mar with day index 1 and time index 4 gives 11 Mar 18:00. For other
        ' day indexes the picker's date stays as it was.
        If Me.cboDay2Send.SelectedIndex >= 0 And Me.cboDay2Send.SelectedIndex <= 4 Then
            dtSend = Date.Today.AddDays(Me.cboDay2Send.SelectedIndex).Add(dtSend.TimeOfDay)
        End If
        ' Index 0 copies the current clock time to the second. Indexes 1 to 4 set 09:00, 12:00,
        ' 13:00 or 18:00. Other indexes keep the time from the picker.
        Select Case Me.cboTime2Send.SelectedIndex
            Case 0
                dtSend = dtSend.Date.Add(New TimeSpan(Now.Hour, Now.Minute, Now.Second))
            Case 1
                dtSend = dtSend.Date.AddHours(9)
            Case 2
                dtSend = dtSend.Date.AddHours(12)
            Case 3
                dtSend = dtSend.Date.AddHours(13)
            Case 4
                dtSend = dtSend.Date.AddHours(18)
        End Select
        Me.cboCustomSendDate.Value = dtSend
        Me.cboCustomSendDate.Enabled = (Me.cboDay2Send.SelectedIndex = 5 Or Me.cboTime2Send.SelectedIndex = 5)
    End Sub

    ''' <summary>
    ''' Index 0 disables the repeat count and start picker. btnSend_Click uses the same index 0 to
    ''' skip SendRepeating.
    ''' </summary>
    Private Sub cboRepeatingJob_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRepeatingJob.SelectedIndexChanged
        Me.txtRepeatingTimes.Enabled = (Me.cboRepeatingJob.SelectedIndex <> 0)
        Me.cboRepeatingStartDateTime.Enabled = Me.txtRepeatingTimes.Enabled
    End Sub

    ''' <summary>
    ''' An empty final list only shows a message, and nothing is written. With scheduling off,
    ''' SendStandard runs. With it on, SendScheduled and SendRepeating are tested separately, so one
    ''' click can run both, either or neither.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If Me.lstBoxFinal.Items.Count > 0 Then
            If Me.chkSchedule.Checked = True Then

                ' Index 6 in either day or time combo skips the one-off scheduled insert, while
                ' the repeating check below still runs.
                If Me.cboDay2Send.SelectedIndex <> 6 And Me.cboTime2Send.SelectedIndex <> 6 Then
                    SendScheduled()
                End If

                If Me.cboRepeatingJob.SelectedIndex <> 0 Then
                    SendRepeating()
                End If
            Else
                SendStandard()
            End If
            If Me.chkClearScreen.Checked Then
                InitSendForm()
            End If
        Else
            MsgBox("No data found, please check final box!", MsgBoxStyle.Critical, "Attention")
        End If
    End Sub
    Private Sub objSMS_NewMessageReceived(ByVal sender As Object, ByVal e As mCore.NewMessageReceivedEventArgs) Handles objSMS.NewMessageReceived

    End Sub

    ''' <summary>
    ''' Sends every pending tbOutbox row, oldest date first, on the form-level ocn, which is opened
    ''' when needed and left open afterwards. The pause checkbox is read before the query and again
    ''' before each row. Rows not reached when paused keep finStatus 0 and are picked up by a later
    ''' call. A reply starting with "-" marks the row 1 and logs it to tbFailed. Any other reply
    ''' moves the row to tbSent. An exception logs it to tbFailed and deletes it.
    ''' </summary>
    Private Sub SendOutbox()
        Dim blRetry As Boolean
        Dim myCmd, myCmd2 As OleDbCommand
        Dim reader As OleDbDataReader
        Dim stMessage As String = ""
        Dim lnPos As Byte
        If Me.chkPauseOutbox.Checked = False Then
            myCmd = New OleDbCommand
            myCmd2 = New OleDbCommand
            blRetry = False
            lnPos = 0
            ' Only a closed or broken connection is reopened, so repeated calls reuse one open
            ' connection.
            If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then
                ocn.Open()
            End If
            ' Called on each pass, before the query and before any SendSMS call.
            SetCommParameters()
            myCmd.Connection = ocn
            myCmd2.Connection = ocn
            myCmd.CommandType = CommandType.Text
            ' The reader.Item ordinals used below follow this column order: 0 number, 1 message, 2
            ' ID, 3 long flag, 4 encoding, 5 alert. Changing the list means renumbering them. Only
            ' rows with finStatus 0 are read, so rows set to 1 after a negative reply are not sent
            ' again.
            stSQL = "SELECT fstMobileNo,fstMessage,finOutboxID,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry FROM tbOutbox WHERE finStatus=0 ORDER BY fdtOutboxDate"
            myCmd.CommandText = stSQL

            reader = myCmd.ExecuteReader()
            Do While reader.Read
                If Me.chkPauseOutbox.Checked = True Then
                    Exit Do
                End If
                ' The retry mark is carried into any tbFailed row written for this message.
                If reader.Item("fblRetry") Then
                    blRetry = True
                Else
                    blRetry = False
                End If
                ' Lets the form handle clicks between messages, which is how a tick on
                ' chkPauseOutbox is seen at the top of the next pass.
                Application.DoEvents()
                Try
                    objSMS.Validity = "24H"
                    objSMS.LongMessage = reader.Item(3)
                    objSMS.Encoding = reader.Item(4)
                    ' Only prepared here. It is executed just on the negative-reply path, before
                    ' myCmd2 is reused for the tbFailed insert.
                    stSQL = "UPDATE tbOutbox  SET finStatus=1 WHERE finOutboxID=" & reader.Item(2).ToString()
                    myCmd2.CommandText = stSQL
                    ' While btnReg is enabled, fixed footer text is appended to the message that
                    ' is sent. The copy stored in tbSent or tbFailed is the plain text from the
                    ' reader.
                    If Me.btnReg.Enabled = True Then
                        stMessage = objSMS.SendSMS(reader.Item(0), reader.Item(1) & "* Powered by Northwind Labs SMS Broadcast System. Please Activate Software To Remove This Message *", reader.Item(5))
                    Else
                        stMessage = objSMS.SendSMS(reader.Item(0), reader.Item(1), reader.Item(5))
                    End If
                    ' A reply starting with "-" is logged to tbFailed. On this path the tbOutbox
                    ' row is not deleted: the UPDATE prepared above sets its finStatus to 1, so it
                    ' is not sent again.
                    If Microsoft.VisualBasic.Left(stMessage, 1) = "-" Then
                        myCmd2.ExecuteNonQuery()
                        stSQL = "INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry) VALUES(#" & getTodayDateStrMDY() & _
                            "#,'" & getNowTimeStr() & "',?," & _
                            "?,'Negative response (might be inssuficient balance)',0,''," & reader.Item(3) & "," & reader.Item(4) & "," & reader.Item(5) & "," & blRetry.ToString() & ")"
                        myCmd2.CommandText = stSQL
                        myCmd2.Parameters.Clear()
                        myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                        myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                        myCmd2.ExecuteNonQuery()
                        myCmd2.Parameters.Clear()
                        blFailed = True
                    Else
                        ' The text before the first comma is stored as finMessageID: a reply
                        ' "12345,OK" gives lnPos 6 and then "12345". A reply without a comma
                        ' stores 0. The value is put into the SQL unquoted, so it has to be
                        ' numeric.
                        lnPos = InStr(stMessage, ",")
                        If lnPos > 0 Then
                            stMessage = Microsoft.VisualBasic.Left(stMessage, lnPos - 1)
                        Else
                            stMessage = 0
                        End If
                        ' Sent rows are written with finStatus 2. The tbOutbox row is deleted only
                        ' after this insert succeeds. If the insert throws, the Catch blocks below
                        ' log the message to tbFailed and delete it instead.
                        stSQL = "INSERT INTO tbSent (fdtSentDate,fstSentTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(#" & getTodayDateStrMDY() & _
                        "#,'" & getNowTimeStr() & "',?," & _
                        "?,2," & _
                        stMessage & _
                        ",0,''," & reader.Item(3) & "," & reader.Item(4) & "," & reader.Item(5) & ")"
                        myCmd2.CommandText = stSQL
                        myCmd2.Parameters.Clear()
                        myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                        myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                        myCmd2.ExecuteNonQuery()
                        myCmd2.Parameters.Clear()
                        stSQL = "DELETE FROM tbOutbox  WHERE finOutboxID=" & reader.Item(2).ToString()
                        myCmd2.CommandText = stSQL
                        myCmd2.ExecuteNonQuery()
                        blSent = True
                    End If
                    blOutbox = True
                Catch ex As mCore.SMSSendException
                    ' The exception text goes in as a third positional parameter. Deleting the
                    ' tbOutbox row means this method will not try the message again.
                    stSQL = "INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry) VALUES(#" & getTodayDateStrMDY() & _
                       "#,'" & getNowTimeStr() & "',?," & _
                       "?,?,0,''," & reader.Item(3) & "," & reader.Item(4) & "," & reader.Item(5) & "," & blRetry.ToString() & ")"
                    myCmd2.CommandText = stSQL
                    myCmd2.Parameters.Clear()
                    myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                    myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                    myCmd2.Parameters.AddWithValue("@ExceptionMsg", ex.Message)
                    myCmd2.ExecuteNonQuery()
                    myCmd2.Parameters.Clear()
                    stSQL = "DELETE FROM tbOutbox WHERE finOutboxID=" & reader.Item(2).ToString()
                    myCmd2.CommandText = stSQL
                    myCmd2.ExecuteNonQuery()
                    blFailed = True
                    blOutbox = True
                Catch ex As mCore.GeneralException
                    stSQL = "INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry) VALUES(#" & getTodayDateStrMDY() & _
                   "#,'" & getNowTimeStr() & "',?," & _
                   "?,?,0,''," & reader.Item(3) & "," & reader.Item(4) & "," & reader.Item(5) & "," & blRetry.ToString() & ")"
                    myCmd2.CommandText = stSQL
                    myCmd2.Parameters.Clear()
                    myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                    myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                    myCmd2.Parameters.AddWithValue("@ExceptionMsg", ex.Message)
                    myCmd2.ExecuteNonQuery()
                    myCmd2.Parameters.Clear()
                    stSQL = "DELETE FROM tbOutbox WHERE finOutboxID=" & reader.Item(2).ToString()
                    myCmd2.CommandText = stSQL
                    myCmd2.ExecuteNonQuery()
                    blFailed = True
                    blOutbox = True
                Catch ex As Exception
                    ' Catches any other exception from the Try block, including database errors
                    ' raised while logging a successful send. It handles them the same way as the
                    ' two mCore cases.
                    stSQL = "INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry) VALUES(#" & getTodayDateStrMDY() & _
                  "#,'" & getNowTimeStr() & "',?," & _
                  "?,?,0,''," & reader.Item(3) & "," & reader.Item(4) & "," & reader.Item(5) & "," & blRetry.ToString() & ")"
                    myCmd2.CommandText = stSQL
                    myCmd2.Parameters.Clear()
                    myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                    myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                    myCmd2.Parameters.AddWithValue("@ExceptionMsg", ex.Message)
                    myCmd2.ExecuteNonQuery()
                    myCmd2.Parameters.Clear()
                    stSQL = "DELETE FROM tbOutbox WHERE finOutboxID=" & reader.Item(2).ToString()
                    myCmd2.CommandText = stSQL
                    myCmd2.ExecuteNonQuery()
                    blFailed = True
                    blOutbox = True
                End Try
            Loop
            ' Only the reader and the SELECT command are released here. ocn stays open for the
            ' next call.
            reader.Close()
            myCmd.Dispose()
            reader = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Percent-encodes ten punctuation characters one after another. "%" itself is not replaced, so
    ''' codes made by earlier steps are not encoded twice. Example: "a+b, c" becomes "a%2Bb%2C c".
    ''' </summary>
    Private Function formatContentSMS(ByVal stContent As String) As String
        Dim stEscapedContent As String = ""
        stEscapedContent = Replace(stContent, "#", "%23")
        stEscapedContent = Replace(stEscapedContent, "&", "%26")
        stEscapedContent = Replace(stEscapedContent, "'", "%27")
        stEscapedContent = Replace(stEscapedContent, "(", "%28")
        stEscapedContent = Replace(stEscapedContent, ")", "%29")
        stEscapedContent = Replace(stEscapedContent, "*", "%2A")
        stEscapedContent = Replace(stEscapedContent, "+", "%2B")
        stEscapedContent = Replace(stEscapedContent, ",", "%2C")
        stEscapedContent = Replace(stEscapedContent, "@", "%40")
        stEscapedContent = Replace(stEscapedContent, "`", "%60")

        Return stEscapedContent
    End Function


End Class
