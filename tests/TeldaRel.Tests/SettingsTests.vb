Imports System.IO
Imports TeldaRel

''' <summary>
''' Saves settings, reopens the window to read them back, and checks the rules each settings box
''' applies when focus leaves it.
''' </summary>
Public Class SettingsTests
    Private ReadOnly db As New FreshDatabase()

    <Fact>
    Public Sub SaveConfigIsShownAfterRestartAndTheLoginAsksForTheSavedPassword()
        ' The two ini files beside the tests are read first, because Save rewrites them; the
        ' Finally block writes the old text back.
        Dim ini = {"data.ini", "server.ini"}.Select(Function(n) Path.Combine(AppDomain.CurrentDomain.BaseDirectory, n)).ToArray()
        Dim kept = ini.Select(Function(f) File.ReadAllText(f)).ToArray()
        Dim main = MainWindow.Open(True, "")
        Try
            ' Only indexes are set here; after the restart they read back as 9600, 7, Even, 2 and
            ' Hardware.
            main.cboBaudRate.SelectedIndex = 5
            main.cboDataBits.SelectedIndex = 3
            main.cboParity.SelectedIndex = 2
            main.cboStopBits.SelectedIndex = 1
            main.cboFlowControl.SelectedIndex = 1
            main.txtPIN.Text = "1234"
            main.txtSendDelay.Text = "2"
            main.txtSendRetry.Text = "3"
            main.txtTimeout.Text = "40"
            main.txtPrefixNumber.Text = "62"
            main.chkAutoResponse.Checked = True
            main.txtAutoResponseText.Text = "Thanks"
            main.txtUnsubcode.Text = "STOP"
            main.txtUnsubReplyText.Text = "Bye"
            main.txtBirthdaySMStime.Text = "09:30:00"
            main.txtBirthdaySMSText.Text = "Happy birthday"
            main.chkPauseOutbox.Checked = True
            main.txtPassword.Text = "pw9"
            main.txtTeldaRelUserID.Text = "user9"
            main.txtTeldaRelpassword.Text = "gw9"
            main.txtTeldaRelSenderID.Text = "SENDER9"
            main.txtProxy.Text = "http://127.0.0.1:18081"
            main.txtNetUserName.Text = "pu"
            main.txtNetPassword.Text = "pp"
            main.txtAutoPauseTime.Text = "22"
            main.cboServer.Text = "Server #3"
            ' data.ini stores the port without its "COM" prefix, so this is the value the PORT
            ' line must hold.
            Dim port = Replace(main.cboPort.Text, "COM", "")
            Ui.FromTestFolder(Sub() Ui.WhileAnswering(Nothing, AddressOf main.btnSave.PerformClick))
            Assert.Equal({"Attention: Settings saved!"}, Ui.Messages)
            ' Save also updates the shared Constanta values at once, not only at the next start.
            Assert.Equal("62", Constanta.cCountryCode)
            Assert.Equal("STOP", Constanta.cUnsubcode)
            Assert.Equal({"FOLDER DATA=Data", "PORT=" & port}, File.ReadAllLines(ini(0)))
            Assert.Equal({"SERVER=3"}, File.ReadAllLines(ini(1)))
            MainWindow.Close(main)

            ' The login is tried first with "wrong", which draws the invalid-password warning, and
            ' then with the saved "pw9", after which the window must be visible.
            main = MainWindow.Open(False, "wrong", "pw9")
            Assert.Equal({"Warning: Invalid password!"}, Ui.Messages.Where(Function(m) m.StartsWith("Warning: Invalid")))
            Assert.True(main.Visible)
            Assert.Equal({"9600", "7", "Even", "2", "Hardware"}, {main.cboBaudRate.Text, main.cboDataBits.Text, main.cboParity.Text, main.cboStopBits.Text, main.cboFlowControl.Text})
            Assert.Equal({"1234", "2", "3", "40", "62", "Thanks", "STOP", "Bye", "09:30:00", "Happy birthday", "pw9", "user9", "gw9", "SENDER9"},
                         {main.txtPIN.Text, main.txtSendDelay.Text, main.txtSendRetry.Text, main.txtTimeout.Text, main.txtPrefixNumber.Text,
                          main.txtAutoResponseText.Text, main.txtUnsubcode.Text, main.txtUnsubReplyText.Text, main.txtBirthdaySMStime.Text,
                          main.txtBirthdaySMSText.Text, main.txtPassword.Text, main.txtTeldaRelUserID.Text, main.txtTeldaRelpassword.Text,
                          main.txtTeldaRelSenderID.Text})
            Assert.True(main.chkAutoResponse.Checked AndAlso main.txtAutoResponseText.Enabled AndAlso main.chkPauseOutbox.Checked)
            Assert.Equal({"http://127.0.0.1:18081", "pu", "pp", "22", "Server #3"},
                         {main.txtProxy.Text, main.txtNetUserName.Text, main.txtNetPassword.Text, main.txtAutoPauseTime.Text, main.cboServer.Text})
            ' After the restart the country code is loaded from the saved settings, not left over
            ' from before.
            Assert.Equal("62", Constanta.cCountryCode)
        Finally
            MainWindow.Close(main)
            For i = 0 To 1
                File.WriteAllText(ini(i), kept(i))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub SettingsBoxesCheckTheirInputAndTheAboutTabShowsItsTextAndManualPath()
        Dim main = MainWindow.Open(True, "")
        Try
            ' With no stored value, the sender-ID password below fails for any input until 'sid'
            ' is stored.
            db.Exec("UPDATE tbSetup SET fstReserverd5=NULL")
            main.chkAutoResponse.Checked = True
            Assert.True(main.txtAutoResponseText.Enabled)
            main.chkAutoResponse.Checked = False
            Assert.False(main.txtAutoResponseText.Enabled)

            ' Types the text, focuses the box, then moves focus away so the box's leave check runs
            ' while boxes are closed. It returns their texts joined with "|", or "" when none was
            ' shown.
            Dim leave = Function(box As TextBox, text As String) As String
                            box.Text = text
                            main.ActiveControl = box
                            Ui.WhileAnswering(Nothing, Sub() main.ActiveControl = main.txtPrefixNumber)
                            Return String.Join("|", Ui.Messages)
                        End Function
            Assert.Equal("Warning: Validation failed!", leave(main.txtSenderIDpwd, "sid"))
            db.Exec("UPDATE tbSetup SET fstReserverd5='sid'")
            Assert.Equal("Warning: Validation failed!", leave(main.txtSenderIDpwd, "nope"))
            ' A wrong password leaves the sender ID read-only; only the stored one unlocks it.
            Assert.True(main.txtTeldaRelSenderID.ReadOnly)
            Assert.Equal("", leave(main.txtSenderIDpwd, "sid"))
            Assert.False(main.txtTeldaRelSenderID.ReadOnly)

            Const badTime = "Warning: Please use this format for time : HH:mm:ss (24hours format)"
            ' The rejected inputs are: missing seconds, letters, a negative hour and trailing
            ' characters. "24:00:00" passes the format but fails as a time.
            For Each t In {"9:30", "ab:cd:ef", "-1:00:00", "12:00:00x"}
                Assert.Equal(badTime, leave(main.txtBirthdaySMStime, t))
            Next
            Assert.Equal("Warning: Invalid time", leave(main.txtBirthdaySMStime, "24:00:00"))
            Assert.Equal("", leave(main.txtBirthdaySMStime, "23:59:59"))
            For Each h In {"24", "300", "-1", "x"}
                Assert.Equal("Warning: Please enter number between 0 to 23 !", leave(main.txtAutoPauseTime, h))
            Next
            ' "--" passes the hour check, as does any whole number from 0 to 23.
            Assert.Equal("", leave(main.txtAutoPauseTime, "--"))
            Assert.Equal("", leave(main.txtAutoPauseTime, "0"))

            Assert.Equal("EXAMPLE SYSTEMS TELDAREL SYSTEM VER 7.31", main.Text)
            Assert.StartsWith("Copyright 2003-2010 Example Systems Pte Ltd", main.txtAbout.Text)
            main.TabControl1.SelectedTab = main.tabAbout
            Ui.FromTestFolder(Sub() Ui.WhileAnswering(Nothing, AddressOf main.btnManual.PerformClick))
            Assert.Single(Ui.Messages)
            ' The manual message must end with a new line followed by the path of manual.pdf in
            ' the test output folder.
            Assert.EndsWith(vbNewLine & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "manual.pdf"), Ui.Messages(0))
        Finally
            MainWindow.Close(main)
        End Try
    End Sub
End Class
