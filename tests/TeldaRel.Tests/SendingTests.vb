Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports TeldaRel

''' <summary>
''' Sending the outbox through the modem and the gateway stand-ins, the schedule timer, and the
''' Scheduled and Failed grids' menus, on the main window shown as at start.
''' </summary>
Public Class SendingTests
    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so every test works on its own
    ''' FreshDatabase, and db.Folder, Exec and Column all point at it.
    ''' </summary>
    Private ReadOnly db As New FreshDatabase()
    ''' <summary>
    ''' Every outgoing text is expected to carry this footer: the modem log and the gateway log both
    ''' hold the queued message followed directly by it, with no separator.
    ''' </summary>
    Private Const Footer = "* Powered by Northwind Labs SMS Broadcast System. Please Activate Software To Remove This Message *"

    ''' <summary>The main window after Load and login, on a new Data/dbALL.MDB beside the tests.</summary>
    Private Function ShowMain() As fmMainController
        Dim main = MainWindow.Open(True, "")
        ' The schedule timer is switched off so it cannot move tbOutboxSCD rows into the outbox
        ' while a test is still inserting rows. Only the schedule test turns it back on, with a
        ' short interval.
        main.tmrSchedule.Enabled = False
        Return main
    End Function

    ''' <summary>Lets the window's timers run until condition holds, closing message boxes meanwhile.</summary>
    Private Sub RunUntil(condition As Func(Of Boolean))
        ' Twenty seconds is the longest a condition may take; a sleep of 20 ms per pass keeps the
        ' loop from spinning between pumps.
        Dim deadline = Date.Now.AddSeconds(20)
        Ui.WhileAnswering(Nothing,
            Sub()
                While Not condition() AndAlso Date.Now < deadline
                    ' The test holds the UI thread, so the window's timer Tick handlers only run
                    ' inside DoEvents; without it no timer would ever fire.
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
            End Sub)
        ' The condition is checked again here, so one that becomes true just as the deadline
        ' passes still counts as a pass.
        Assert.True(condition(), "timed out")
    End Sub

    ''' <summary>
    ''' Results are sorted by text, so the asserts compare against alphabetical arrays such as {"A",
    ''' "B", "Happy birthday"}. The table name is pasted into the SQL, and callers pass only fixed
    ''' table names.
    ''' </summary>
    Private Function Messages(table As String) As List(Of String)
        Return db.Column("SELECT fstMessage FROM " & table & " ORDER BY fstMessage")
    End Function

    <Fact>
    Public Sub ModemSendsQueuedRowIntoSentWithFooterAndRefusedNumberIntoFailed()
        Dim main = ShowMain()
        Try
            If main.cboPort.Items.Count = 0 Then
                ' A machine without serial ports: the stand-in modem needs only a port name.
                main.cboPort.DataSource = {"/dev/ttyS0"}
                main.btnConnect.Enabled = True
            End If
            ' Ui.Messages afterwards holds the texts of the boxes that were closed, so the assert
            ' below requires exactly one box: the connection notice.
            Ui.WhileAnswering(Nothing, AddressOf main.btnConnect.PerformClick)
            Assert.Equal({"TeldaRel: Connection to modem successful"}, Ui.Messages)
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','62811','Hello')", Date.Today)
            ' "nobody" is not a phone number, so this row should end in tbFailed with the refusal
            ' text, while the first row is sent.
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','nobody','Lost')", Date.Today)
            ' A 100 ms interval makes the send pass run many times within RunUntil's 20 s limit.
            main.tmrSMSBox.Interval = 100

            RunUntil(Function() main.dgSent.RowCount = 1 AndAlso main.dgFailed.RowCount = 1)
            Assert.Equal(0, main.dgOutbox.RowCount)
            Assert.Empty(Messages("tbOutbox"))
            ' Each line of sent.log is tab-separated: field 0 is the id that must match
            ' tbSent.finMessageID, field 2 the number and field 4 the text as sent, footer
            ' included.
            Dim sent = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "modem", "sent.log")).Last().Split(vbTab)
            Assert.Equal({"62811", "Hello" & Footer}, {sent(2), sent(4)})
            Assert.Equal({"62811 Hello " & sent(0)}, db.Column("SELECT fstMobileNo || ' ' || fstMessage || ' ' || finMessageID FROM tbSent"))
            Assert.Equal({"nobody Lost Invalid phone number: 'nobody'"}, db.Column("SELECT fstMobileNo || ' ' || fstMessage || ' ' || fstExceptionMsg FROM tbFailed"))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub GatewaySendsThroughProxyIntoSentAndRefusedOrUnansweredRowsIntoFailed()
        ' The gateway program is found by swapping the tests/TeldaRel.Tests segment of the output
        ' folder for stubs/SmsGateway, so both projects must build side by side.
        Dim gatewayDir = AppDomain.CurrentDomain.BaseDirectory.Replace(Path.Combine("tests", "TeldaRel.Tests"), Path.Combine("stubs", "SmsGateway"))
        Dim gatewayExe = Path.Combine(gatewayDir, "SmsGateway.exe")
        Dim log = Path.Combine(db.Folder, "sms.log")
        ' Port 0 lets the OS choose a free port; the listener is stopped at once so the gateway
        ' process can bind that same port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        ' stdout is redirected so the test can wait for the gateway's first line instead of
        ' sleeping; the arguments are the port and the log path.
        Dim gateway = Process.Start(New ProcessStartInfo("mono", $"""{gatewayExe}"" {port} ""{log}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim main As fmMainController = Nothing
        Try
            ' The first line is written once the gateway listens.
            Assert.StartsWith("SMS gateway stand-in", gateway.StandardOutput.ReadLine())
            main = ShowMain()
            ' Pointing the proxy at the gateway's port sends the app's requests to the gateway on
            ' loopback.
            main.txtProxy.Text = "http://127.0.0.1:" & port
            main.txtTeldaRelUserID.Text = "user"
            main.txtTeldaRelpassword.Text = "secret"
            main.txtTeldaRelSenderID.Text = "+62800"
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','+62811','Tea & cake (4pm)')", Date.Today)
            main.btnConnectServer.PerformClick()
            RunUntil(Function() main.dgSent.RowCount = 1)
            Dim line = File.ReadAllLines(log).Single().Split(vbTab)
            ' The first log field is skipped; the next five are the message id "1", user, number,
            ' sender and text. The &, spaces and parentheses arrive unchanged, so the text is
            ' escaped on the way and decoded back.
            Assert.Equal({"1", "user", "+62811", "+62800", "Tea & cake (4pm)" & Footer}, line.Skip(1).Take(5))
            Assert.Equal({"+62811 Tea & cake (4pm) 1"}, db.Column("SELECT fstMobileNo || ' ' || fstMessage || ' ' || finMessageID FROM tbSent"))

            ' Refused ("-missing id") and, with the gateway gone, unanswered: both into tbFailed.
            main.txtTeldaRelUserID.Text = ""
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','62822','Refused')", Date.Today)
            RunUntil(Function() main.dgFailed.RowCount = 1)
            ' WaitForExit makes sure the port is closed before the next row is queued, so that row
            ' gets no answer.
            gateway.Kill()
            gateway.WaitForExit()
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','62833','Unanswered')", Date.Today)
            RunUntil(Function() main.dgFailed.RowCount = 2)
            ' Single() also requires that the refusal showed no box; only the disabled connection
            ' did.
            Assert.Contains("Connection has been disabled", Ui.Messages.Single())
            Assert.Equal({"Refused", "Unanswered"}, Messages("tbFailed"))
            ' Neither the refused nor the unanswered row reached the log, so it still holds one
            ' line.
            Assert.Equal(1, File.ReadAllLines(log).Length)
            ' After the failure the connect button is enabled again and the send timer is off,
            ' which is why the bad-proxy step below has to click connect again.
            Assert.True(main.btnConnectServer.Enabled AndAlso Not main.tmrSendBox.Enabled)

            ' A proxy that is no address: nothing is sent without it, and the server is disabled.
            main.txtProxy.Text = "http://127.0.0.1:bad"
            db.Exec("INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage) VALUES (?,'08:00:00','62844','Bad proxy')", Date.Today)
            main.btnConnectServer.PerformClick()
            RunUntil(Function() main.dgFailed.RowCount = 3)
            Assert.Contains("Invalid port", Ui.Messages.Single())
            Assert.True(main.btnConnectServer.Enabled AndAlso Not main.tmrSendBox.Enabled AndAlso main.Visible)
        Finally
            ' The gateway is still running here when an assert failed before the kill above.
            If Not gateway.HasExited Then gateway.Kill()
            If main IsNot Nothing Then MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ScheduleTimerMovesDueRowsQueuesBirthdaysAndAppliesAutoPause()
        Dim main = ShowMain()
        Try
            ' Each tuple is (days from today, time, text). A (yesterday) and B (today at midnight)
            ' are already due; C (today at 23:59:59) and D (tomorrow) are not.
            For Each r In {(-1, "10:00:00", "A"), (0, "00:00:00", "B"), (0, "23:59:59", "C later today"), (1, "00:00:00", "D tomorrow")}
                db.Exec("INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage) VALUES (?,?,'62811',?)", Date.Today.AddDays(r.Item1), r.Item2, r.Item3)
            Next
            ' The birth date is exactly 28 years back, so today is the contact's birthday, and the
            ' flag asks for a greeting.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS) VALUES ('G','62899','Dina',?,1)", Date.Today.AddYears(-28))
            main.txtBirthdaySMSText.Text = "Happy birthday"
            ' The birthday time is the start of the current hour, so it has already passed: at
            ' 14:37 it becomes "14:00:00", and the greeting is queued on the first tick.
            main.txtBirthdaySMStime.Text = Date.Now.ToString("HH:00:00")
            ' The auto-pause hour is the current hour, so the timer pauses the outbox during this
            ' run; the check comes further down.
            main.txtAutoPauseTime.Text = Date.Now.Hour.ToString()
            main.tmrSchedule.Interval = 100
            main.tmrSchedule.Enabled = True

            RunUntil(Function() main.dgOutbox.RowCount = 3)
            Assert.Equal({"A", "B", "Happy birthday"}, Messages("tbOutbox"))
            Assert.Equal({"C later today", "D tomorrow"}, Messages("tbOutboxSCD"))
            Assert.Equal(2, main.dgScheduled.RowCount)
            ' With nothing more due, the timer leaves the grids and their selections alone.
            main.dgOutbox.CurrentCell = main.dgOutbox.Rows(1).Cells(1)
            main.dgScheduled.CurrentCell = main.dgScheduled.Rows(1).Cells(1)
            Dim later = Date.Now.AddSeconds(1)
            RunUntil(Function() Date.Now > later)
            Assert.Equal({1, 1}, {main.dgOutbox.CurrentRow.Index, main.dgScheduled.CurrentRow.Index})
            Assert.True(main.chkPauseOutbox.Checked)
            Assert.Equal("Resume Send", main.btnPause.Text)

            main.TabControl1.SelectedTab = main.tabSMSbox
            main.TabControl2.SelectedIndex = 2
            main.txtAutoPauseTime.Text = "--"
            main.btnPause.PerformClick()
            Assert.False(main.chkPauseOutbox.Checked)
            Assert.Equal("Pause Send", main.btnPause.Text)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ScheduledMenuSendsOutAndDeletesTheMatchingJobs()
        ' Day offsets -1, 0, 0, 1 and 40; B at midnight is already past today, C at 23:59:59 is
        ' not. E is always in a later month, since no month has 40 days.
        Dim rows = {(-1, "10:00:00", "A yesterday"), (0, "00:00:00", "B today early"), (0, "23:59:59", "C today late"), (1, "10:00:00", "D tomorrow"), (40, "10:00:00", "E in 40 days")}
        Dim all = rows.Select(Function(r) r.Item3).ToList()
        ' This is worked out when the test runs: on the 15th it covers A, B, C and D; on the 1st,
        ' A (yesterday) falls in the previous month and drops out.
        Dim thisMonth = rows.Where(Function(r) Date.Today.AddDays(r.Item1).Month = Date.Today.Month).Select(Function(r) r.Item3).ToList()
        Dim main = ShowMain()
        Try
            ' Each case is (menu item, texts that must leave tbOutboxSCD, is a delete). Delete
            ' items must ask one question and put nothing into tbOutbox; send items ask nothing
            ' and move exactly those rows.
            Dim cases = {(main.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem, {"B today early", "C today late"}, False),
                         (main.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem, {"C today late"}, False),
                         (main.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem, {"B today early"}, False),
                         (main.SendOutAllTomorrowsScheduleToolStripMenuItem, {"D tomorrow"}, False),
                         (main.SendOutAllThisMonthsScheduleToolStripMenuItem, thisMonth.ToArray(), False),
                         (main.SendOutAllExpiredJobsToolStripMenuItem, {"A yesterday", "B today early"}, False),
                         (main.DeleteAllExpiredJobsToolStripMenuItem, {"A yesterday", "B today early"}, True),
                         (main.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem, {"B today early"}, True)}
            For Each c In cases
                ' Both tables are refilled for each case, so one menu's result never feeds the
                ' next.
                db.Exec("DELETE FROM tbOutboxSCD")
                db.Exec("DELETE FROM tbOutbox")
                For Each r In rows
                    db.Exec("INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage) VALUES (?,?,'62811',?)", Date.Today.AddDays(r.Item1), r.Item2, r.Item3)
                Next
                ' The return value is how many questions were answered Yes.
                Dim asked = Ui.AnsweringYes(AddressOf c.Item1.PerformClick)
                Dim name = c.Item1.Name
                Assert.True(If(c.Item3, 1, 0) = asked, name & " asked " & asked & " times")
                ' The texts begin A to E, so every expected array is already in the sorted order
                ' that Messages returns.
                Assert.True(If(c.Item3, New String() {}, c.Item2).SequenceEqual(Messages("tbOutbox")), name & " moved " & String.Join(",", Messages("tbOutbox")))
                ' Except keeps the order of all, which is alphabetical, so it matches the sorted
                ' rows left in the schedule.
                Assert.True(all.Except(c.Item2).SequenceEqual(Messages("tbOutboxSCD")), name & " left " & String.Join(",", Messages("tbOutboxSCD")))
                Assert.Equal(all.Count - c.Item2.Length, main.dgScheduled.RowCount)
                Assert.Equal(If(c.Item3, 0, c.Item2.Length), main.dgOutbox.RowCount)
            Next
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub FailedResendQueuesTheSelectedRowAndRemovesItFromFailed()
        Dim main = ShowMain()
        Try
            db.Exec("INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg) VALUES (?,'08:00:00','62811','First','x')", Date.Today)
            db.Exec("INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg) VALUES (?,'08:00:00','62822','Второй','x')", Date.Today)
            ' Rows inserted straight into the database show in the grid only after this Fill.
            main.QFailedTableAdapter.Fill(main.DsSMSbox.qFailed)
            ' Only the second row, the one with non-Latin text, is selected and current, so only
            ' it may be resent.
            main.dgFailed.ClearSelection()
            main.dgFailed.Rows(1).Selected = True
            main.dgFailed.CurrentCell = main.dgFailed.Rows(1).Cells(3)

            Ui.WhileAnswering(Nothing, AddressOf main.menuFailedResend.PerformClick)
            Assert.Empty(Ui.Messages)
            ' The resent row must come back with the text unchanged and with 3, 2 and 0 in the
            ' long-SMS, encoding and status columns.
            Assert.Equal({"62822 Второй 3 2 0"}, db.Column("SELECT fstMobileNo || ' ' || fstMessage || ' ' || fbyLongSMS || ' ' || fbyEncodingSMS || ' ' || finStatus FROM tbOutbox"))
            Assert.Equal({"First"}, Messages("tbFailed"))
            Assert.Equal(1, main.dgOutbox.RowCount)
            Assert.Equal(1, main.dgFailed.RowCount)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub
End Class
