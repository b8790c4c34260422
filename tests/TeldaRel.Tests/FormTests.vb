Imports System.IO
Imports System.IO.Ports
Imports TeldaRel

Public Class FormTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so each test gets its own
    ''' FreshDatabase from this initializer before its body runs.
    ''' </summary>
    Private ReadOnly db As New FreshDatabase()

    <Fact>
    Public Sub MainWindowLoadsOnFreshDatabaseWithSeedSettingsGridsAndLists()
        ' The Load reads data.ini beside the program: FOLDER DATA=Data, the copied Data/ folder.
        Dim dataFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        ' The pattern also matches any file whose name only begins with dbALL.MDB, so no part of
        ' the old database is left and Load has to create the file itself, which the File.Exists
        ' check further down confirms.
        For Each f In Directory.GetFiles(dataFolder, "dbALL.MDB*")
            File.Delete(f)
        Next
        ' Created outside the Try so the Finally can close and dispose it even when an assertion
        ' fails.
        Dim main As New fmMainController()
        ' Set on the first fmLogin seen, so a login form that appeared a second time would be left
        ' alone instead of being clicked again.
        Dim loginAnswered = False
        Try
            Ui.FromTestFolder(
                Sub() Ui.WhileAnswering(
                    Sub(f)
                        ' The lambda is handed forms; anything that is not an fmLogin is ignored.
                        Dim login = TryCast(f, fmLogin)
                        If login IsNot Nothing AndAlso Not loginAnswered Then
                            ' The flag is set before the click is queued. BeginInvoke posts the
                            ' click to the login's message queue, so it runs after this callback
                            ' returns rather than inside it.
                            loginAnswered = True
                            ' The seed password is empty, so OK lets the user in.
                            login.BeginInvoke(New MethodInvoker(AddressOf login.OK_Button.PerformClick))
                        End If
                    End Sub,
                    AddressOf main.Show))

            ' Proves the login really appeared during Show; without it the remaining checks could
            ' pass against a window that never asked for a password.
            Assert.True(loginAnswered)
            ' The only message tolerated is the one ending in "No Comm Ports detected!", which
            ' depends on whether the machine running the tests has a serial port.
            Assert.Empty(Ui.Messages.Where(Function(m) Not m.EndsWith("No Comm Ports detected!")))
            Assert.True(File.Exists(Path.Combine(dataFolder, "dbALL.MDB")))
            Assert.True(main.Visible)

            ' These values are read from the settings of the newly created database; the
            ' unsubscribe code is also copied into Constanta.cUnsubcode for the rest of the
            ' program.
            Assert.Equal("UNSUB", main.txtUnsubcode.Text)
            Assert.Equal("UNSUB", Constanta.cUnsubcode)
            Assert.Equal("115200", main.cboBaudRate.Text)
            Assert.Equal("1", main.txtSendDelay.Text)
            Assert.Equal("30", main.txtTimeout.Text)
            Assert.Equal("12:00:00", main.txtBirthdaySMStime.Text)
            Assert.Equal("Server #1", main.cboServer.Text)

            ' Each of the five mailbox grids must be bound and must hide its first column.
            For Each grid In {main.dgInbox, main.dgOutbox, main.dgSent, main.dgFailed, main.dgScheduled}
                Assert.True(grid.DataSource IsNot Nothing, grid.Name & " has no DataSource")
                Assert.False(grid.Columns(0).Visible, grid.Name & " shows its first column")
            Next

            ' Fixed list sizes: seven send-day entries with NONE selected, eight repeating-job
            ' choices and fourteen baud rates.
            Assert.Equal(7, main.cboDay2Send.Items.Count)
            Assert.Equal("NONE", main.cboDay2Send.Text)
            Assert.Equal(8, main.cboRepeatingJob.Items.Count)
            Assert.Equal(14, main.cboBaudRate.Items.Count)
            ' The port list must match the system's port names in the same order, so on a machine
            ' without ports an empty list is expected.
            Assert.Equal(SerialPort.GetPortNames(), main.cboPort.Items.Cast(Of String)())
        Finally
            ' The flag is True only around Close and goes back to False afterwards, so later tests
            ' start with it cleared.
            Constanta.cblCanceld = True
            main.Close()
            main.Dispose()
            Constanta.cblCanceld = False
        End Try
    End Sub

    <Fact>
    Public Sub LoginRefusesWrongPasswordAndAcceptsStoredOne()
        ' The ? is a positional parameter filled with "pw1", which becomes the stored password the
        ' login compares against.
        db.Exec("UPDATE tbGSettings SET fstPassword=?", "pw1")
        Dim login As New fmLogin()
        Try
            login.Show()
            login.txtPassword.Text = "wrong"
            ' A wrong password must record exactly one warning and leave the form open and
            ' undisposed.
            Ui.WhileAnswering(Nothing, AddressOf login.OK_Button.PerformClick)
            Assert.Equal({"Warning: Invalid password!"}, Ui.Messages)
            Assert.True(login.Visible AndAlso Not login.IsDisposed)

            login.txtPassword.Text = "pw1"
            ' With the stored password no message is shown, and the form is either disposed or
            ' hidden; both count as accepted.
            Ui.WhileAnswering(Nothing, AddressOf login.OK_Button.PerformClick)
            Assert.Empty(Ui.Messages)
            Assert.True(login.IsDisposed OrElse Not login.Visible)
        Finally
            login.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EachMenuItemOpensItsForm()
        Dim main As New fmMainController()
        Try
            ' Each pair holds a menu item and the exact form type it must open.
            Dim cases = {(main.GroupsToolStripMenuItem, GetType(fmGroups)),
                         (main.ContactsToolStripMenuItem, GetType(fmContacts)),
                         (main.UnsubscribedContactsToolStripMenuItem, GetType(fmUnsubContacts)),
                         (main.InternalContactsToolStripMenuItem, GetType(fmInternalContacts)),
                         (main.GeneralAutoreplyToolStripMenuItem, GetType(fmAutoReply)),
                         (main.SMSTemplateToolStripMenuItem, GetType(fmTemplates)),
                         (main.AutoRegistrationCodeToolStripMenuItem, GetType(fmAutoRegCode)),
                         (main.VariablesToolStripMenuItem, GetType(fmVariables))}
            For Each c In cases
                Ui.WhileAnswering(Nothing, AddressOf c.Item1.PerformClick)
                Assert.Empty(Ui.Messages)
                ' Matches on the exact type among all open forms, so a form left open by an
                ' earlier pair, or opened twice, makes the count differ from one.
                Dim shown = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType() Is c.Item2).ToList()
                Assert.True(shown.Count = 1 AndAlso shown(0).Visible, c.Item1.Name & " did not open " & c.Item2.Name)
                ' A form opened with Show is disposed by Close, which the next line checks so the
                ' next pair starts with that form gone.
                shown(0).Close()
                Assert.True(shown(0).IsDisposed, c.Item2.Name & " did not close")
            Next
        Finally
            ' main is never shown, so disposing it is enough.
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ContactsSaveKeepsGroupMembershipInStepAndRefusesUnsubscribedNumber()
        ' With country code 62 the typed 0811 is stored as 620811, and 0899 becomes 620899, the
        ' number already in the unsubscribed table.
        Constanta.cCountryCode = "62"
        db.Exec("INSERT INTO tbGroups (fstGroupCode) VALUES ('FAMILY')")
        db.Exec("INSERT INTO tbGroups (fstGroupCode) VALUES ('WORK')")
        db.Exec("INSERT INTO tbContactsUnsub (fstGroupCode,fstMobileNo,fstContactName) VALUES ('','620899','Gone')")
        Dim form As New fmContacts()
        Try
            form.Show()
            form.cboGroupCode.Text = "FAMILY"
            form.txtMobileNo.Text = "0811"
            form.txtName.Text = "Carol"
            ' The first save puts the number in FAMILY. The second save of the same number under
            ' WORK must move it, leaving one contact row and one membership row, both WORK.
            Ui.WhileAnswering(Nothing, AddressOf form.btnSave.PerformClick)
            form.cboGroupCode.Text = "WORK"
            form.txtMobileNo.Text = "0811"
            form.txtName.Text = "Carol"
            Ui.WhileAnswering(Nothing, AddressOf form.btnSave.PerformClick)
            Assert.Empty(Ui.Messages)
            Assert.Equal({"WORK"}, db.Column("SELECT fstGroupCode FROM tbContacts WHERE fstMobileNo='620811'"))
            Assert.Equal({"WORK"}, db.Column("SELECT fstGroupCode FROM tbGroupMembers WHERE fstMobileNo='620811'"))

            form.cboGroupCode.Text = "WORK"
            form.txtMobileNo.Text = "0899"
            ' The unsubscribed number is refused with a warning that names its stored contact, and
            ' nothing is written to tbContacts.
            Ui.WhileAnswering(Nothing, AddressOf form.btnSave.PerformClick)
            Assert.Equal({"Warning: This mobile number already unsubscribed and registered as : Gone"}, Ui.Messages)
            Assert.Empty(db.Column("SELECT fstMobileNo FROM tbContacts WHERE fstMobileNo='620899'"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AutoReplyFormShowsStoredRowsAndExitSavesAnAddedRow()
        db.Exec("INSERT INTO tbAutoReply (fstReplyCode,fstReplyContent) VALUES ('INFO','Open 9-5')")
        Dim form As New fmAutoReply()
        Try
            form.Show()
            ' Compares the stored codes, leaving out the grid's placeholder row for new entries.
            Assert.Equal({"INFO"}, form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
            Assert.Equal(0, form.BindingSource.Position)
            ' Add moves the binding position from the existing row at 0 to the new row at 1.
            form.BindingNavigatorAddNewItem.PerformClick()
            Application.DoEvents()
            Assert.Equal(1, form.BindingSource.Position)
            ' The new row is filled through its DataRowView, the same object the grid edits.
            Dim added = CType(form.BindingSource.Current, DataRowView)
            added("fstReplyCode") = "PRICE"
            added("fstReplyContent") = "Rp 10.000"
            ' What the grid does when the user leaves the row.
            form.BindingSource.EndEdit()
            ' Exit writes the committed new row, so both codes are in the table afterwards.
            Ui.WhileAnswering(Nothing, AddressOf form.btnExit.PerformClick)
            Assert.Empty(Ui.Messages)
            Assert.Equal({"INFO", "PRICE"}, db.Column("SELECT fstReplyCode FROM tbAutoReply ORDER BY fstReplyCode"))
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
