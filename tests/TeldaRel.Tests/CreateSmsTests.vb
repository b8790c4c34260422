Imports System.IO
Imports System.Reflection
Imports TeldaRel

''' <summary>
''' Each test gets a new instance and so a new FreshDatabase through the field initializer, with its
''' own folder and connection string. Every test opens the main window itself and hands it to
''' MainWindow.Close in Finally, so a failing assert does not leave it open for the next test.
''' </summary>
Public Class CreateSmsTests
    ' The main window's Load points the connection string at Data/ beside the tests (data.ini);
    ' db's helpers read the connection string when called, so they work on that database.
    Private ReadOnly db As New FreshDatabase()

    ''' <summary>Shows the main window on a new database, the login answered, on the given tab.</summary>
    Private Function ShowMain(tab As Integer) As fmMainController
        Dim main = MainWindow.Open(True, "")
        ' The caller picks the tab: index 1 in the send and schedule tests, 0 in the birthday
        ' test.
        main.TabControl1.SelectedIndex = tab
        Return main
    End Function

    Private Shared Function Items(list As ListBox) As String()
        ' ListBox.Items is a non-generic collection, so it is cast to Object and turned into
        ' strings. That gives an array Assert.Equal can compare element by element and in order.
        Return list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub TypedNumbersAndGroupGoToFinalListAndSendQueuesThemThenClearsTheForm()
        Dim main = ShowMain(1)
        Try
            ' The contact row gives 628111 the name used by the <name> tag; the member row is what
            ' makes the FRIENDS group expand to that number.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES ('FRIENDS','628111','Ann')")
            db.Exec("INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES ('FRIENDS','628111')")
            ' Two typed numbers are split by a bare line feed. The space inside the first is
            ' dropped, so it reaches the final list as 0811555.
            main.txtToMobileNo.Text = "0811 555" & vbLf & "628222"
            main.lstBox.Items.Add("FRIENDS")
            main.txtContents.Text = "Hi <name>"

            ' Ui.Messages afterwards holds the messages shown while the click ran.
            Ui.WhileAnswering(Nothing, AddressOf main.btnToFinal.PerformClick)
            ' Typed numbers come first in typed order, then the group's members.
            Assert.Equal({"0811555", "628222", "628111"}, Items(main.lstBoxFinal))
            Assert.Equal("3 Number(s)", main.lblFinalCount.Text)

            Ui.WhileAnswering(Nothing, AddressOf main.btnSend.PerformClick)
            Assert.Empty(Ui.Messages)
            ' One outbox row is written per final number with status 0, the tag filled per number.
            ' Only 628111 has a stored name, so the two typed numbers get "Hi " with the tag
            ' removed and nothing in its place.
            Assert.Equal({"0811555|Hi |0", "628222|Hi |0", "628111|Hi Ann|0"},
                         db.Column("SELECT fstMobileNo || '|' || fstMessage || '|' || finStatus FROM tbOutbox ORDER BY finOutboxID"))
            ' The queued rows are dated today.
            Assert.Equal(Date.Today, CDate(db.Scalar("SELECT MIN(fdtOutboxDate) FROM tbOutbox")))
            ' IsNewRow is excluded so the grid's blank entry row is not counted; 3 shows the
            ' outbox grid was reloaded after the send.
            Assert.Equal(3, main.dgOutbox.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            ' A send without the schedule box ticked leaves the scheduled table empty.
            Assert.Empty(db.Column("SELECT fstMobileNo FROM tbOutboxSCD"))

            ' "Clear screen after send" is ticked by the settings row.
            Assert.Equal("", main.txtToMobileNo.Text)
            ' The group list, the final list and the count label are emptied as well as the text
            ' boxes.
            Assert.Empty(Items(main.lstBox))
            Assert.Empty(Items(main.lstBoxFinal))
            Assert.Equal("", main.lblFinalCount.Text)
            Assert.Equal("", main.txtContents.Text)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub FinalListKeepsValidNumbersOnceExpandsGroupsAndDropsUnsubscribedWhenTicked()
        Dim main = ShowMain(1)
        Try
            ' 628111 belongs to both groups, so expanding FRIENDS then WORK would give it twice;
            ' 628333 is a FRIENDS member who is also in the unsubscribed table.
            db.Exec("INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES ('FRIENDS','628111'),('FRIENDS','628333'),('WORK','628444'),('WORK','628111')")
            db.Exec("INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName) VALUES ('FRIENDS','628333','Cid')")
            ' Traced: "0811-555 123" becomes 0811555123; "abc" and the blank line leave no digits
            ' and are dropped; "+62 812 999" keeps its plus as +62812999; the second 0811555123 is
            ' a repeat and is dropped; 628333 and 628111 follow.
            main.txtToMobileNo.Text = "0811-555 123" & vbCrLf & "abc" & vbCrLf & vbCrLf & "+62 812 999" & vbCrLf & "0811555123" & vbCrLf & "628333" & vbCrLf & "628111"
            main.lstBox.Items.AddRange({"FRIENDS", "WORK"})

            main.chkCheckUnsub.Checked = True
            main.btnToFinal.PerformClick()
            ' With the box ticked, 628333 is gone both as a typed line and as a FRIENDS member.
            ' 628111 appears once at its typed place, and WORK adds only 628444.
            Assert.Equal({"0811555123", "+62812999", "628111", "628444"}, Items(main.lstBoxFinal))
            Assert.Equal("4 Number(s)", main.lblFinalCount.Text)

            main.chkCheckUnsub.Checked = False
            ' A second click rebuilds the list rather than appending to it: five numbers result,
            ' not nine.
            main.btnToFinal.PerformClick()
            ' Unticked, 628333 returns at its typed position while the other rules still apply.
            Assert.Equal({"0811555123", "+62812999", "628333", "628111", "628444"}, Items(main.lstBoxFinal))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ClearButtonsEmptyTheirBoxesAndExportWritesTheFinalListOneNumberALine()
        Dim main = ShowMain(1)
        Dim exported = Path.Combine(db.Folder, "final.txt")
        Try
            ' With an empty final list the export stops at a message and opens no save dialog, so
            ' no answer handler is passed.
            Ui.WhileAnswering(Nothing, AddressOf main.btnExportFinalList.PerformClick)
            Assert.Equal({"Attention: No data found, please check final box!"}, Ui.Messages)

            main.txtToMobileNo.Text = "0811" & vbLf & "0822"
            main.btnToFinal.PerformClick()
            ' The handler may be called for more than one form. The flag limits it to the first
            ' form other than the main window, the save dialog, and lets the assert below prove it
            ' ran.
            Dim answered = False
            Ui.WhileAnswering(
                Sub(f)
                    If f Is main OrElse answered Then Return
                    answered = True
                    Dim dialogType = GetType(FileDialog)
                    ' The dialog offers no public way to type a name, so its private file-name box
                    ' and Save button are read from FileDialog by reflection and driven directly.
                    CType(dialogType.GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main.SaveFileDialog), ComboBox).Text = exported
                    CType(dialogType.GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(main.SaveFileDialog), Button).PerformClick()
                End Sub,
                AddressOf main.btnExportFinalList.PerformClick)
            Assert.True(answered)
            Assert.Equal({"Attention: Completed!"}, Ui.Messages)
            ' Each final number is written on its own line, in list order.
            Assert.Equal({"0811", "0822"}, File.ReadAllLines(exported))

            main.lstBox.Items.Add("FRIENDS")
            ' After the three clear clicks, the typed box, the group list, the final list and both
            ' count labels must all be empty.
            main.btnClearMobileNo.PerformClick()
            main.btnClearGroup.PerformClick()
            main.btnClearFinal.PerformClick()
            Assert.Equal("", main.txtToMobileNo.Text)
            Assert.Equal("", main.lblGrossCount.Text)
            Assert.Empty(Items(main.lstBox))
            Assert.Empty(Items(main.lstBoxFinal))
            Assert.Equal("", main.lblFinalCount.Text)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ScheduleBoxesFollowTheirChoices()
        Dim main = ShowMain(1)
        Try
            ' Both schedule group boxes start disabled and follow the schedule check box both
            ' ways, as the end of this test checks.
            Assert.False(main.groupboxDateTime.Enabled)
            Assert.False(main.groupboxRepeatingJob.Enabled)
            main.chkSchedule.Checked = True
            Assert.True(main.groupboxDateTime.Enabled)
            Assert.True(main.groupboxRepeatingJob.Enabled)

            ' Day: today plus 0-4 days; time: 09:00, 12:00, 13:00 ("Afternoon 1"), 18:00 ("Evening 6").
            main.cboDay2Send.SelectedIndex = 1
            ' Day index 1 is tomorrow and time index 1 is 09:00, so the picker shows tomorrow at
            ' 09:00. It stays disabled because its value is derived.
            main.cboTime2Send.SelectedIndex = 1
            Assert.Equal(Date.Today.AddDays(1).AddHours(9), main.cboCustomSendDate.Value)
            Assert.False(main.cboCustomSendDate.Enabled)
            main.cboDay2Send.SelectedIndex = 4
            main.cboTime2Send.SelectedIndex = 4
            Assert.Equal(Date.Today.AddDays(4).AddHours(18), main.cboCustomSendDate.Value)
            ' Time index 3 replaces only the hour: the day stays four ahead, now at 13:00.
            main.cboTime2Send.SelectedIndex = 3
            Assert.Equal(Date.Today.AddDays(4).AddHours(13), main.cboCustomSendDate.Value)

            ' "Custom date" keeps the picker's date and enables it; the time still follows its box.
            main.cboDay2Send.SelectedIndex = 5
            Assert.True(main.cboCustomSendDate.Enabled)
            main.cboCustomSendDate.Value = New Date(2030, 5, 6, 7, 8, 9)
            main.cboTime2Send.SelectedIndex = 2
            ' Index 2 sets 12:00 on the picker's own date and clears the minutes and seconds:
            ' 07:08:09 becomes 12:00:00 on the same day.
            Assert.Equal(New Date(2030, 5, 6, 12, 0, 0), main.cboCustomSendDate.Value)
            main.cboDay2Send.SelectedIndex = 0
            Assert.False(main.cboCustomSendDate.Enabled)
            ' Index 5 of the time box re-enables the picker even though the day is no longer
            ' custom. It keeps the 12:00 time and takes today's date from day index 0.
            main.cboTime2Send.SelectedIndex = 5
            Assert.True(main.cboCustomSendDate.Enabled)
            Assert.Equal(New Date(2030, 5, 6, 12, 0, 0).TimeOfDay, main.cboCustomSendDate.Value.TimeOfDay)
            Assert.Equal(Date.Today, main.cboCustomSendDate.Value.Date)

            ' "Immediate": now, to the second.
            main.cboTime2Send.SelectedIndex = 0
            ' The value is now with the milliseconds cut off, so it may lag the clock by up to a
            ' second; the five-second range also absorbs the time the selection takes.
            Assert.InRange((Date.Now - main.cboCustomSendDate.Value).TotalSeconds, 0, 5)
            Assert.Equal(0, main.cboCustomSendDate.Value.Millisecond)

            Assert.False(main.txtRepeatingTimes.Enabled)
            ' Repeat index 2 enables the count and start boxes, and index 0 disables them again.
            main.cboRepeatingJob.SelectedIndex = 2
            Assert.True(main.txtRepeatingTimes.Enabled)
            Assert.True(main.cboRepeatingStartDateTime.Enabled)
            main.cboRepeatingJob.SelectedIndex = 0
            Assert.False(main.txtRepeatingTimes.Enabled)
            Assert.False(main.cboRepeatingStartDateTime.Enabled)

            main.chkSchedule.Checked = False
            Assert.False(main.groupboxDateTime.Enabled)
            Assert.False(main.groupboxRepeatingJob.Enabled)
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ScheduledAndRepeatingSendsQueueDatedRowsInTheScheduledBox()
        Dim main = ShowMain(1)
        Try
            main.txtToMobileNo.Text = "0811" & vbLf & "0822"
            main.btnToFinal.PerformClick()
            main.txtContents.Text = "Meeting"
            main.chkSchedule.Checked = True
            main.cboDay2Send.SelectedIndex = 5
            main.cboTime2Send.SelectedIndex = 5
            ' With custom day and custom time, this picker value becomes the one-off send. Its 250
            ' milliseconds do not show in the stored date and time text.
            main.cboCustomSendDate.Value = New Date(2030, 5, 6, 7, 8, 9, 250)
            ' Monthly from 31 January: the month steps clamp to the month's end.
            main.cboRepeatingJob.SelectedIndex = 3
            main.txtRepeatingTimes.Text = "3"
            main.cboRepeatingStartDateTime.Value = New Date(2027, 1, 31, 10, 15, 30, 500)

            Ui.WhileAnswering(Nothing, AddressOf main.btnSend.PerformClick)
            Assert.Empty(Ui.Messages)
            ' Each repeat steps one month from the previous date, not from the start. The 31st
            ' clamps to the 28th in February, and March then stays on the 28th. Three repeats plus
            ' the one-off send, for two numbers, give eight rows, all with the same message and
            ' none in the plain outbox.
            Assert.Equal({"2027-01-31 10:15:30 0811", "2027-01-31 10:15:30 0822",
                          "2027-02-28 10:15:30 0811", "2027-02-28 10:15:30 0822",
                          "2027-03-28 10:15:30 0811", "2027-03-28 10:15:30 0822",
                          "2030-05-06 07:08:09 0811", "2030-05-06 07:08:09 0822"},
                         db.Column("SELECT substr(fdtOutboxSCDDate,1,10) || ' ' || fstOutboxSCDTime || ' ' || fstMobileNo FROM tbOutboxSCD ORDER BY fdtOutboxSCDDate, fstMobileNo"))
            Assert.Equal({"Meeting"}, db.Column("SELECT DISTINCT fstMessage FROM tbOutboxSCD"))
            Assert.Empty(db.Column("SELECT fstMobileNo FROM tbOutbox"))
            Assert.Equal(8, main.dgScheduled.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub BirthdayButtonsQueueTodaysThisMonthsAndNextMonthsBirthdaysOnce()
        Dim main = ShowMain(0)
        Try
            Dim today = Date.Today
            ' This is a day of this month that is not today: the 1st, or the 2nd when today is the
            ' 1st.
            Dim otherDay = New Date(1990, today.Month, If(today.Day = 1, 2, 1))
            ' AddMonths(1).Month wraps December round to January, so the next-month case also
            ' works at year end.
            Dim nextMonth = New Date(1980, today.AddMonths(1).Month, 10)
            ' Opted in and never sent, so this contact is queued by the today button.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','62900','Tina',?,1,NULL)", New Date(1990, today.Month, today.Day))
            ' Same birthday but opted out, so this contact is never queued.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','62901','Nora',?,0,NULL)", New Date(1991, today.Month, today.Day))
            ' The last birthday SMS is dated the end of this year, which is not before today, so
            ' this contact is skipped.
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','62902','Sent',?,1,?)", New Date(1992, today.Month, today.Day), New Date(today.Year, 12, 31))
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','62903','Mia',?,1,NULL)", otherDay)
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fdtBirthDate,fblSendBirthdaySMS,fdtLastBirthdaySMS) VALUES ('G','62904','Ned',?,1,NULL)", nextMonth)
            main.txtBirthdaySMSText.Text = "Happy birthday <name>"
            Dim queued = Function() db.Column("SELECT fstMobileNo || ' ' || fstMessage FROM tbOutbox ORDER BY finOutboxID")

            ' AnsweringYes answers the confirmation the button asks, so the queueing goes ahead.
            Ui.AnsweringYes(AddressOf main.btnTodayBD.PerformClick)
            Assert.Equal({"62900 Happy birthday Tina"}, queued())
            Ui.AnsweringYes(AddressOf main.btnThisMonthBD.PerformClick)
            ' The this-month button adds only the other-day contact; the contact already queued by
            ' the today button is not queued again.
            Assert.Equal({"62900 Happy birthday Tina", "62903 Happy birthday Mia"}, queued())
            Ui.AnsweringYes(AddressOf main.btnNextMonthBD.PerformClick)
            Assert.Equal({"62900 Happy birthday Tina", "62903 Happy birthday Mia", "62904 Happy birthday Ned"}, queued())
            ' Pressing today again adds nothing: each contact is queued once across all three
            ' buttons.
            Ui.AnsweringYes(AddressOf main.btnTodayBD.PerformClick)
            Assert.Equal(3, queued().Count)
            Assert.Equal(3, main.dgOutbox.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub
End Class
