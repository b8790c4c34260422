Imports System.IO
Imports TeldaRel

''' <summary>
''' The modem jobs on the main window as the program starts it (Load with the login answered, the
''' database and the modem stand-in's inbox folder beside the tests emptied first).
''' </summary>
Public Class InboxTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so the database exists by the time the
    ''' constructor opens the main window.
    ''' </summary>
    Private ReadOnly db As New FreshDatabase()
    ''' <summary>
    ''' Opened once per test in the constructor and closed in Dispose; every test works on this one
    ''' window.
    ''' </summary>
    Private ReadOnly main As fmMainController
    ''' <summary>
    ''' The folder that incoming messages are read from. Receive writes into it and the constructor
    ''' empties it.
    ''' </summary>
    Private ReadOnly modemInbox As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "modem", "inbox")

    Public Sub New()
        ' Deleting the folder with its files keeps messages left over from an earlier test from
        ' being read when this test connects.
        If Directory.Exists(modemInbox) Then Directory.Delete(modemInbox, True)
        main = MainWindow.Open(True, "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because closing a form removes it from Application.OpenForms
        ' while the loop runs. The main window is closed last, through MainWindow.Close.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot main).ToList()
            f.Close()
        Next
        MainWindow.Close(main)
    End Sub

    Private Sub Click(button As Button)
        ' Any message raised by the click is collected in Ui.Messages for the test to check.
        Ui.WhileAnswering(Nothing, AddressOf button.PerformClick)
    End Sub

    ''' <summary>A message file as the modem stand-in reads it: the sender's number, then the text.</summary>
    Private Sub Receive(phone As String, text As String, at As Date)
        Directory.CreateDirectory(modemInbox)
        ' A new GUID per file keeps two messages from the same number from overwriting each other.
        Dim name = Path.Combine(modemInbox, Guid.NewGuid().ToString("N") & ".txt")
        ' vbLf separates the two parts, so the number is the first line and the text is everything
        ' after it.
        File.WriteAllText(name, phone & vbLf & text)
        ' The write time gives the message its arrival time. Checks that order the inbox by time
        ' rely on these times rising in the order the messages were written.
        File.SetLastWriteTime(name, at)
    End Sub

    Private Sub SelectInboxRow(phone As String)
        ' Column 3 holds the mobile number. First throws when no row has it, which fails the test.
        Dim row = main.dgInbox.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(3).Value) = phone)
        ' Setting CurrentCell moves the grid's current row to the match, and the inbox menu items
        ' act on that row.
        main.dgInbox.CurrentCell = row.Cells(1)
    End Sub

    <Fact>
    Public Sub ConnectShowsModemInformationSetSendsSmscUssdAnswersAndDisconnectSavesPause()
        ' Connect needs a selected port; without one the rest of the test would check nothing
        ' meaningful.
        Assert.True(main.cboPort.SelectedIndex >= 0, "no serial port listed")
        ' These values differ from the seed settings, so the later check shows they came back
        ' unchanged after connecting.
        main.chkDisableCheckPIN.Checked = True
        main.txtSendDelay.Text = "2"
        main.txtSendRetry.Text = "4"
        main.txtTimeout.Text = "45"
        Click(main.btnConnect)
        ' A successful connect gives exactly one message, turns Connect off and Disconnect on, and
        ' fills the modem information labels.
        Assert.Equal({"TeldaRel: Connection to modem successful"}, Ui.Messages)
        Assert.False(main.btnConnect.Enabled)
        Assert.True(main.btnDisconnect.Enabled)
        Assert.Equal("Stand-in", main.lblManufacturer.Text)
        Assert.Equal("Stand-in GSM modem", main.lblModel.Text)
        Assert.Equal("1.0", main.lblRevision.Text)
        Assert.Equal("000000000000000", main.lblIMEI.Text)
        Assert.Equal("001010000000000", main.lblIMSI.Text)
        Assert.Equal("100%", main.lblBattery.Text)
        ' The signal bar is set to 75.
        Assert.Equal(75, main.prbSignal.Value)
        Assert.Equal("Stand-in network", main.lblNetwork.Text)
        Assert.Equal("+15555550100", main.txtSMSC.Text)
        ' Read back from the modem after connecting: the checkbox and the boxes went to the modem.
        Assert.True(main.chkDisableCheckPIN.Checked)
        Assert.Equal({"2", "4", "45"}, {main.txtSendDelay.Text, main.txtSendRetry.Text, main.txtTimeout.Text})

        ' Entered without a plus sign; after a reconnect it is read back with one.
        main.txtSMSC.Text = "6281100000099"
        Click(main.btnSet)
        Assert.Equal({"Attention: SMSC number sent to modem!"}, Ui.Messages)

        main.txtUSSDCommand.Text = "*888#"
        ' DoEvents runs inside the same answering call, so the USSD answer, which is handled after
        ' the click returns, is shown while messages are still being collected.
        Ui.WhileAnswering(Nothing, Sub()
                                       main.cmdUSSD.PerformClick()
                                       Application.DoEvents()
                                   End Sub)
        ' The answer and the status arrive as one message, on two lines.
        Assert.Equal({"Attention: Stand-in modem: answer to *888#" & vbNewLine & "STATUS: NoFurtherActionRequired"}, Ui.Messages)

        ' Pause is ticked while connected, and disconnecting stores it in the settings table as
        ' True.
        main.chkPauseOutbox.Checked = True
        Click(main.btnDisconnect)
        Assert.Empty(Ui.Messages)
        Assert.True(main.btnConnect.Enabled)
        Assert.Equal("True", db.Scalar("SELECT fblPauseOutbox FROM tbGSettings").ToString())

        ' Connecting again reads the SMSC that Set sent to the modem.
        main.txtSMSC.Text = ""
        ' The box was cleared first, so the value seen here can only come from the modem.
        Click(main.btnConnect)
        Assert.Equal("+6281100000099", main.txtSMSC.Text)
    End Sub

    <Fact>
    Public Sub EachKindOfIncomingMessageIsAnsweredStoredMaskedAndRemovedFromTheModem()
        ' The first contact has a Var1 value but no Var2. The second is also a FAMILY member, so
        ' unsubscribing it must remove that membership.
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fstVar1) VALUES ('FAMILY','+6281100000001','Alice','Gold member')")
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fstVar2) VALUES ('FAMILY','+6281100000002','Bob','B2')")
        db.Exec("INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES ('FAMILY','+6281100000002')")
        ' INFO uses the lowercase <name> tag, and EMPTY has no reply content at all.
        db.Exec("INSERT INTO tbAutoReply (fstReplyCode,fstReplyContent) VALUES ('INFO','Hi <name>, we open 9-5')")
        db.Exec("INSERT INTO tbAutoReply (fstReplyCode) VALUES ('EMPTY')")
        db.Exec("INSERT INTO tbAutoReg (fstAutoRegCode) VALUES ('CLUB')")
        ' This uses uppercase <NAME>. The replies show that both spellings are replaced with the
        ' contact's name, or with nothing when the sender has no contact.
        main.txtUnsubReplyText.Text = "Bye <NAME>, you are unsubscribed"
        main.chkAutoResponse.Checked = True
        main.txtAutoResponseText.Text = "Thank you"
        ' Each message gets its own time, rising from 9:00 today, so ordering by time gives the
        ' order in which they are written here.
        Dim t0 = Date.Today.AddHours(9)
        ' In order: Var1 and Var2 requests, a keyword with content and one without, an
        ' unsubscribe, two registrations, a plain message and an unsubscribe from an unknown
        ' number.
        Receive("+6281100000001", "#F1", t0)
        Receive("+6281100000001", "#info", t0.AddMinutes(1))
        Receive("+6281100000001", "#F2", t0.AddMinutes(2))
        Receive("+6281100000001", "#empty", t0.AddMinutes(2).AddSeconds(30))
        Receive("+6281100000002", "unsub", t0.AddMinutes(3))
        Receive("+6281100000003", "REG Carol", t0.AddMinutes(4))
        Receive("+6281100000004", "club Dave", t0.AddMinutes(5))
        Receive("+6281100000005", "hello there", t0.AddMinutes(6))
        Receive("+6281100000007", "UNSUB", t0.AddMinutes(6).AddSeconds(30))

        ' Connecting reads every waiting message, answers it and deletes its file from the folder.
        Click(main.btnConnect)
        Assert.Equal({"TeldaRel: Connection to modem successful"}, Ui.Messages)
        Assert.Empty(Directory.GetFiles(modemInbox))
        ' Each stored text has its first six characters replaced by stars, or all of them if it is
        ' shorter. The nine-character REG message keeps its last three characters, and #F1 (three
        ' characters) becomes ***.
        Assert.Equal({"+6281100000001 ***", "+6281100000001 *****", "+6281100000001 ***", "+6281100000001 ******", "+6281100000002 *****",
                      "+6281100000003 ******rol", "+6281100000004 ******ave", "+6281100000005 ******there", "+6281100000007 *****"},
                     db.Column("SELECT fstMobileNo || ' ' || fstMessage FROM tbInbox ORDER BY fstInboxTime"))
        Assert.Equal(9, main.dgInbox.RowCount)
        ' There are only five replies. Var1 and INFO answer the first number, the unsubscribe
        ' reply goes to both unsubscribing numbers, and the auto response goes only to the message
        ' no keyword matched. #F2 finds no Var2 value and #empty finds no content, so neither is
        ' answered, and the registrations get no reply.
        Assert.Equal({"+6281100000001 Gold member", "+6281100000001 Hi Alice, we open 9-5",
                      "+6281100000002 Bye Bob, you are unsubscribed", "+6281100000005 Thank you", "+6281100000007 Bye , you are unsubscribed"},
                     db.Column("SELECT fstMobileNo || ' ' || fstMessage FROM tbOutbox ORDER BY fstOutboxTime"))
        ' The unsubscribed contact leaves tbContacts. The registrations create contacts in the REG
        ' group and in the auto-registration code's group, the latter with its name uppercased.
        Assert.Equal({"FAMILY +6281100000001 Alice", "REG +6281100000003 Carol", "CLUB +6281100000004 DAVE"},
                     db.Column("SELECT fstGroupCode || ' ' || fstMobileNo || ' ' || fstContactName FROM tbContacts ORDER BY fstMobileNo"))
        ' Only the two registrations are members now; the unsubscribed number's FAMILY membership
        ' was removed.
        Assert.Equal({"REG +6281100000003", "CLUB +6281100000004"},
                     db.Column("SELECT fstGroupCode || ' ' || fstMobileNo FROM tbGroupMembers ORDER BY fstMobileNo"))
        ' The known contact keeps its group and Var2 in the unsubscribe table. The unknown number
        ' gets an empty group and a fixed marker as its name.
        Assert.Equal({"FAMILY +6281100000002 Bob B2", " +6281100000007 ** From Unsub Code ** "},
                     db.Column("SELECT fstGroupCode || ' ' || fstMobileNo || ' ' || fstContactName || ' ' || fstVar2 FROM tbContactsUnsub ORDER BY fstMobileNo"))

        ' Afterwards the inbox timer reads what arrives; sending is kept out of the way.
        main.tmrSMSBox.Enabled = False
        Receive("+6281100000006", "Hi", t0.AddMinutes(7))
        ' Waits at most 15 seconds for the timer to take the file, pumping messages so the timer
        ' can fire and sleeping 50 ms between checks.
        Dim deadline = Date.Now.AddSeconds(15)
        While Directory.GetFiles(modemInbox).Length > 0 AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        ' One more pass lets work that follows the file's removal, such as refreshing the grid,
        ' finish before the checks.
        Application.DoEvents()
        ' A two-character text is masked completely, and the unmatched message gets the auto
        ' response again.
        Assert.Equal({"**"}, db.Column("SELECT fstMessage FROM tbInbox WHERE fstMobileNo='+6281100000006'"))
        Assert.Equal({"Thank you"}, db.Column("SELECT fstMessage FROM tbOutbox WHERE fstMobileNo='+6281100000006'"))
        Assert.Equal(10, main.dgInbox.RowCount)
    End Sub

    <Fact>
    Public Sub InboxMenuRepliesForwardsDeletesAddsContactAndUnsubscribes()
        db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES ('FAMILY','+6281100000001','Alice')")
        db.Exec("INSERT INTO tbInbox (fdtInboxDate,fstInboxTime,fstMobileNo,fstMessage) VALUES (?,'09:00:00','+6281100000001','From Alice')", Date.Today)
        db.Exec("INSERT INTO tbInbox (fdtInboxDate,fstInboxTime,fstMobileNo,fstMessage) VALUES (?,'10:00:00','+6281100000002','From a stranger')", Date.Today)
        ' The rows were inserted straight into the database, so the grid's dataset is filled again
        ' to show them.
        main.QInboxTableAdapter.Fill(main.DsSMSbox.qInbox)
        SelectInboxRow("+6281100000002")

        ' Reply switches the second tab control to its first page and puts the sender both in the
        ' number box and in the final recipient list.
        Ui.WhileAnswering(Nothing, AddressOf main.menuReplyInbox.PerformClick)
        Assert.Equal(0, main.TabControl2.SelectedIndex)
        Assert.Equal("+6281100000002", main.txtToMobileNo.Text)
        Assert.Equal({"+6281100000002"}, main.lstBoxFinal.Items.Cast(Of String)())

        ' Reply with content also copies the message text.
        Ui.WhileAnswering(Nothing, AddressOf main.menuReplyWithContent.PerformClick)
        Assert.Equal("+6281100000002", main.txtToMobileNo.Text)
        Assert.Equal("From a stranger", main.txtContents.Text)

        main.txtToMobileNo.Text = ""
        main.txtContents.Text = ""
        ' Forward copies only the text and leaves the number empty.
        Ui.WhileAnswering(Nothing, AddressOf main.menuForwardInbox.PerformClick)
        Assert.Equal("", main.txtToMobileNo.Text)
        Assert.Equal("From a stranger", main.txtContents.Text)
        Assert.Empty(Ui.Messages)

        ' For a sender who is not yet a contact, Add to contact opens the contacts form with the
        ' number filled in.
        Ui.WhileAnswering(Nothing, AddressOf main.menuAddtoContactInbox.PerformClick)
        Dim contacts = Application.OpenForms.OfType(Of fmContacts)().Single()
        Assert.Equal("+6281100000002", contacts.txtMobileNo.Text)
        contacts.Close()

        ' Clicked twice on purpose: unsubscribing the same number a second time must not add a
        ' second row.
        Ui.WhileAnswering(Nothing, AddressOf main.ManualUnsubToolStripMenuItem.PerformClick)
        Ui.WhileAnswering(Nothing, AddressOf main.ManualUnsubToolStripMenuItem.PerformClick)
        Assert.Equal({"+6281100000002 ** From Unsub Code **"},
                     db.Column("SELECT fstMobileNo || ' ' || fstContactName FROM tbContactsUnsub"))

        SelectInboxRow("+6281100000001")
        ' A sender already in tbContacts is refused with a message, and no contacts form opens.
        Ui.WhileAnswering(Nothing, AddressOf main.menuAddtoContactInbox.PerformClick)
        Assert.Equal({"Attention: This is number is already registered as : Alice"}, Ui.Messages)
        Assert.Empty(Application.OpenForms.OfType(Of fmContacts)())

        ' Delete asks first: No keeps the row, Yes removes it.
        Ui.WhileAnswering(Nothing, AddressOf main.menuDeleteInbox.PerformClick)
        Assert.Equal({"Attention: Delete this record?"}, Ui.Messages)
        ' Without a Yes the row stays in the grid.
        Assert.Equal(2, main.dgInbox.RowCount)
        ' Yes deletes the selected row, the first number's, leaving only the stranger's.
        Ui.AnsweringYes(AddressOf main.menuDeleteInbox.PerformClick)
        Assert.Equal({"+6281100000002"}, db.Column("SELECT fstMobileNo FROM tbInbox"))
        Assert.Equal(1, main.dgInbox.RowCount)

        ' Delete all also asks first, and keeps every row without a Yes.
        Ui.WhileAnswering(Nothing, AddressOf main.menuDeleteAllInbox.PerformClick)
        Assert.Equal({"Attention: Delete All records?"}, Ui.Messages)
        Assert.Equal(1, main.dgInbox.RowCount)
        Ui.AnsweringYes(AddressOf main.menuDeleteAllInbox.PerformClick)
        Assert.Empty(db.Column("SELECT fstMobileNo FROM tbInbox"))
        Assert.Equal(0, main.dgInbox.RowCount)
    End Sub

    <Fact>
    Public Sub ActivationRefusesWithoutModemAndRefusesWrongSerial()
        ' Activation on the About tab is refused before any modem is connected.
        main.TabControl1.SelectedTab = main.tabAbout
        Click(main.btnReg)
        Assert.Equal({"Attention: Please connect to your GSM modem, before activating this product!"}, Ui.Messages)

        ' Goes back to the first tab to connect, then returns to About.
        main.TabControl1.SelectedIndex = 0
        Click(main.btnConnect)
        main.TabControl1.SelectedTab = main.tabAbout
        ' Connecting enables the activation button.
        Assert.True(main.btnReg.Enabled)
        main.txtSerialNumber.Text = "NOT-A-SERIAL"
        Click(main.btnReg)
        Assert.Equal({"Warning: Sorry, your serial number is not valid, please contact our office to get your product's serial number!"}, Ui.Messages)
        ' A rejected serial leaves the button enabled and stores no registration code.
        Assert.True(main.btnReg.Enabled)
        Assert.Equal("", db.Scalar("SELECT fstRegCode FROM tbGSettings").ToString())
    End Sub
End Class
