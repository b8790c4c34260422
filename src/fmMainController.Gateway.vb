Option Explicit On
Imports System.IO
Imports System.Drawing.Color
Imports System.Math
Imports System.Net
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data
Imports ADODB
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Threading
Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the main form's outgoing SMS side: the pause controls, HTTP gateway sends, settings
    ''' read from ini files beside the program, and an Excel import that fills tbOutbox. Timers pull
    ''' the work: tmrSendBox calls SendOutboxTeldaRel, which sends each pending tbOutbox row through
    ''' SendTeldaRel and moves it to tbSent or tbFailed; tmrSMSBox calls SendOutbox while objSMS is
    ''' connected; tmrSchedule runs scheduled jobs and the auto-pause check. The chkPauseOutbox
    ''' check box and whether btnDisconnectServer is enabled act as shared switches, read by the
    ''' send loop and the timers and changed by the buttons and by SendTeldaRel on errors. Database
    ''' work goes through the shared OleDb connection ocn, and each timer handler turns its own
    ''' timer off while it works.
    ''' </summary>
    Private Sub btnTodayBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodayBD.Click
        If MsgBox("Send all TODAY birthday?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            SendTodayBirthdaySMS()
        End If
    End Sub
    ''' <summary>
    ''' Pauses sending once the clock hour equals the number in txtAutoPauseTime, and "--" turns the
    ''' check off. Because tmrSchedule_Tick calls this on every tick, a value of 18 sets the pause
    ''' again on each tick from 18:00 to 18:59. That repetition changes nothing, since SetPauseNow
    ''' only writes the same two values. Text that Val cannot read gives 0, which matches the
    ''' midnight hour.
    ''' </summary>
    Private Sub CheckAutoPause()
        If txtAutoPauseTime.Text <> "--" Then
            If Now.Hour = Val(txtAutoPauseTime.Text) Then
                SetPauseNow()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The button caption holds the state: "Pause Send" means sending is running, so a click both
    ''' checks chkPauseOutbox and flips the caption.
    ''' </summary>
    Private Sub PauseStatus()
        If btnPause.Text = "Pause Send" Then
            chkPauseOutbox.Checked = True
            btnPause.Text = "Resume Send"
        Else
            chkPauseOutbox.Checked = False
            btnPause.Text = "Pause Send"
        End If
    End Sub
    ''' <summary>
    ''' This is a one-way form of the toggle that leaves the pause on whatever the caption was, so
    ''' only btnPause can resume sending afterwards.
    ''' </summary>
    Private Sub SetPauseNow()
        chkPauseOutbox.Checked = True
        btnPause.Text = "Resume Send"
    End Sub
    ''' <summary>
    ''' chkPauseOutbox is read by SendOutboxTeldaRel before its query and before each row, so a
    ''' pause set here takes effect after the row that is being sent finishes.
    ''' </summary>
    Private Sub btnPause_Click(sender As System.Object, e As System.EventArgs) Handles btnPause.Click
        If btnPause.Text = "Pause Send" Then
            chkPauseOutbox.Checked = True
            btnPause.Text = "Resume Send"
        Else
            chkPauseOutbox.Checked = False
            btnPause.Text = "Pause Send"
        End If
    End Sub
    ''' <summary>
    ''' Sends one message with a single HTTP GET to the fixed host and returns the first line of the
    ''' gateway's reply. It adds a split count for long text and a flash flag when blAlert is set.
    ''' </summary>
    Private Function SendWebSMS(ByVal stID As String, ByVal stPwd As String, ByVal stSenderID As String, _
                                ByVal stMobileNo As String, ByVal stContent As String, _
                                ByVal blAlert As Boolean) As String
        Dim lnTotalChar As Long
        Dim lnMsgCount As Long
        Dim WR As System.Net.WebResponse
        Dim Sr As System.IO.StreamReader
        Dim sRes As String
        Dim cURL As String
        Dim WReq As System.Net.WebRequest

        ' %2B is a URL-encoded "+", so stMobileNo must come without its own leading plus. The
        ' content is appended unchanged, which means the caller must pass it already in URL form.
        cURL = "http://203.0.113.10/sms.php?id=" & stID & "&pw=" & stPwd & "&dnr=%2B" & stMobileNo & "&snr=" & stSenderID & "&msg=" & stContent

        lnTotalChar = Len(stContent)
        lnMsgCount = 1
        SendWebSMS = ""

        ' Select Case takes the first Case that matches, so a length shared by two ranges gets the
        ' lower count: 306 gives 2 and 307 gives 3. Text shorter than 160 characters keeps a count
        ' of 1, and no split parameter is added.
        Select Case lnTotalChar
            Case 160 To 306
                lnMsgCount = 2
            Case 306 To 459
                lnMsgCount = 3
            Case 459 To 612
                lnMsgCount = 4
            Case 612 To 765
                lnMsgCount = 5
            Case 765 To 918
                lnMsgCount = 6
            Case 918 To 1071
                lnMsgCount = 7
            Case 1071 To 1224
                lnMsgCount = 8
            Case 1224 To 1377
                lnMsgCount = 9
            Case 1377 To 1530
                lnMsgCount = 10
        End Select
        If lnMsgCount > 1 Then
            cURL = cURL & "&split=" & lnMsgCount.ToString
        End If

        If blAlert Then
            cURL = cURL & "&flash=1"
        End If

        ' The timeout is 10,000 ms, or 10 seconds. This function has no Try block, so a timeout or
        ' an HTTP error propagates to the caller.
        WReq = WebRequest.Create(cURL)
        WReq.Timeout = 10000
        WR = WReq.GetResponse
        Sr = New System.IO.StreamReader(WR.GetResponseStream)
        ' Only the first line of the reply is kept. An empty body gives Nothing.
        sRes = Sr.ReadLine
        Sr.Close()
        WR.Close()

        SendWebSMS = sRes
    End Function
    ''' <summary>
    ''' Builds the gateway URL for the server chosen in cboServer, applies the proxy from the
    ''' Settings tab, adds split and flash parameters, and returns the first reply line. On an
    ''' exception it returns "", and SendOutboxTeldaRel counts that as a failure.
    ''' </summary>
    Private Function SendTeldaRel(ByVal stID As String, ByVal stPwd As String, ByVal stSenderID As String, _
                                   ByVal stMobileNo As String, ByVal stContent As String, _
                                   ByVal blAlert As Boolean, ByVal stRealContent As String) As String
        Dim webClient As System.Net.WebClient
        Dim stream As System.IO.Stream
        Dim reader As System.IO.StreamReader
        Dim cURL As String
        Dim lnTotalChar As Long
        Dim lnMsgCount As Long
        Dim sRes As String
        Dim stServer As String = "http://203.0.113.10"


        ' Any cboServer text other than the four listed keeps the default host set in the
        ' declaration.
        Select Case cboServer.Text
            Case "Server #1"
                stServer = "http://smsgw1.a2p.mme.syniverse.com"
            Case "Server #2"
                stServer = "http://smsgw2.a2p.mme.syniverse.com"
            Case "Server #3"
                stServer = "http://203.0.113.11"
            Case "Server #4"
                stServer = "http://203.0.113.12"
        End Select

        ' A leading "+" in the sender ID is URL-encoded, so "+123" is sent as "%2B123". IDs
        ' without a plus are passed through unchanged.
        If Strings.Left(stSenderID, 1) = "+" Then
            stSenderID = "%2B" & Strings.Right(stSenderID, Len(stSenderID) - 1)
        End If

        cURL = stServer & "/sms.php?id=" & stID & "&pw=" & stPwd & "&dnr=%2B" & stMobileNo & "&snr=" & stSenderID & "&msg=" & stContent

        Dim myProxy As WebProxy
        webClient = New System.Net.WebClient
        Dim EnableUnicode As Boolean

        EnableUnicode = False
        ' The Unicode test runs on the readable text, not on stContent, and it decides which split
        ' table is used below.
        If isUnicode(stRealContent) Then
            EnableUnicode = True
        End If

        Try
            If txtProxy.Text <> "" Then
                ' Credentials are attached only when a user name is given; the password box is
                ' read only in that case.
                myProxy = New WebProxy(txtProxy.Text)
                If txtNetUserName.Text <> "" Then
                    myProxy.Credentials = New NetworkCredential(txtNetUserName.Text, txtNetPassword.Text)
                End If
                webClient.Proxy = myProxy
            End If
        Catch excMyProxy As Exception
            ' Nothing is sent without the proxy the user set; the server is disabled as after a
            ' connection error, until ENABLE TeldaRel is clicked again.
            MsgBox(excMyProxy.Message & vbCrLf & vbCrLf & "Connection has been disabled, check your proxy setting and click ENABLE TeldaRel button again!", _
                   MsgBoxStyle.Information, "Warning")
            btnConnectServer.Enabled = True
            btnDisconnectServer.Enabled = False
            tmrSendBox.Enabled = False
            Return ""
        End Try

        ' The length comes from stRealContent because stContent may be the converted form that the
        ' caller built, which is longer than the text the recipient sees.
        lnTotalChar = Len(stRealContent)
        lnMsgCount = 1
        SendTeldaRel = ""

        If EnableUnicode = False Then
            Select Case lnTotalChar
                Case 160 To 306
                    lnMsgCount = 2
                Case 306 To 459
                    lnMsgCount = 3
                Case 459 To 612
                    lnMsgCount = 4
                Case 612 To 765
                    lnMsgCount = 5
                Case 765 To 918
                    lnMsgCount = 6
                Case 918 To 1071
                    lnMsgCount = 7
                Case 1071 To 1224
                    lnMsgCount = 8
                Case 1224 To 1377
                    lnMsgCount = 9
                Case 1377 To 1530
                    lnMsgCount = 10
            End Select
        Else
            ' Unicode text uses smaller, non-overlapping ranges. For example, 70 characters keeps
            ' a count of 1, 71 gives 2, and 138 gives 3.
            Select Case lnTotalChar
                Case 71 To 137
                    lnMsgCount = 2
                Case 138 To 207
                    lnMsgCount = 3
                Case 208 To 277
                    lnMsgCount = 4
                Case 278 To 347
                    lnMsgCount = 5
                Case 348 To 417
                    lnMsgCount = 6
                Case 418 To 487
                    lnMsgCount = 7
                Case 488 To 557
                    lnMsgCount = 8
                Case 558 To 627
                    lnMsgCount = 9
                Case 628 To 697
                    lnMsgCount = 10
            End Select
        End If
        If lnMsgCount > 1 Then
            cURL = cURL & "&split=" & lnMsgCount.ToString
        End If

        If blAlert Then
            cURL = cURL & "&flash=1"
        End If
        Try

            ' A failure here, from the network, the proxy or the server, jumps to the Catch block
            ' with SendTeldaRel still "".
            stream = webClient.OpenRead(cURL)
            reader = New StreamReader(stream)
            sRes = reader.ReadLine
            reader.Close()
            stream.Close()
            reader.Dispose()
            stream.Dispose()
            SendTeldaRel = sRes
        Catch exc As Exception
            ' Besides the message box, the form switches to the first tab and puts focus on the
            ' proxy box so the user can correct the setting.
            MsgBox(exc.Message & vbCrLf & vbCrLf & "Connection has been disabled, check your proxy setting and click ENABLE TeldaRel button again!", _
                   MsgBoxStyle.Information, "Warning")
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            txtProxy.Focus()
            ' The server is disabled, and tmrSendBox stopped, only when Err.Number is 5. For other
            ' error numbers the buttons and the timer keep their state and only "" is returned.
            If Err.Number = 5 Then
                btnConnectServer.Enabled = True
                btnDisconnectServer.Enabled = False
                tmrSendBox.Enabled = False
            End If

        End Try
    End Function

    ''' <summary>
    ''' Sends every tbOutbox row with finStatus 0 through SendTeldaRel with the Settings tab's user
    ''' ID, password and sender ID. Each row moves to tbSent with the gateway's message id, or to
    ''' tbFailed when the answer starts with "-" or is empty, in the columns SendOutbox writes.
    ''' </summary>
    Private Sub SendOutboxTeldaRel()
        Dim myCmd, myCmd2 As OleDbCommand
        Dim reader As OleDbDataReader
        Dim stText As String
        Dim stMessage As String
        ' When paused, the whole pass is skipped and every row keeps finStatus 0 for a later tick.
        If Me.chkPauseOutbox.Checked = False Then
            myCmd = New OleDbCommand
            myCmd2 = New OleDbCommand
            ' The shared connection is reopened only when it is closed or broken; an already open
            ' connection is reused.
            If ocn.State = ConnectionState.Closed Or ocn.State = ConnectionState.Broken Then
                ocn.Open()
            End If
            myCmd.Connection = ocn
            myCmd2.Connection = ocn
            ' Only rows with finStatus 0 are read, oldest fdtOutboxDate first. Rows left unread
            ' when the loop exits early stay pending for the next pass.
            myCmd.CommandText = "SELECT fstMobileNo,fstMessage,finOutboxID,fbyLongSMS,fbyEncodingSMS,fblAlertSMS FROM tbOutbox WHERE finStatus=0 ORDER BY fdtOutboxDate"
            reader = myCmd.ExecuteReader()
            Do While reader.Read
                ' SendTeldaRel disables the server after a connection error.
                If Me.chkPauseOutbox.Checked = True Or btnDisconnectServer.Enabled = False Then
                    Exit Do
                End If
                ' Item indexes follow the SELECT column order: 0 is the mobile number, 1 the
                ' message, 2 the outbox ID, 3 the long-SMS flag, 4 the encoding and 5 the alert
                ' flag.
                stText = reader.Item(1).ToString()
                ' While btnReg is still enabled, a trailer is appended to the text that is sent.
                ' tbSent and tbFailed still store the original text from reader.Item(1).
                If Me.btnReg.Enabled = True Then
                    stText = stText & "* Powered by Northwind Labs SMS Broadcast System. Please Activate Software To Remove This Message *"
                End If
                ' Unicode text is converted with ConvertToUTF16, and other text goes through
                ' formatContentSMS, before it is handed to SendTeldaRel.
                If isUnicode(stText) Then
                    stMessage = ConvertToUTF16(stText)
                Else
                    stMessage = formatContentSMS(stText)
                End If
                ' SendTeldaRel puts "%2B" in front of the number itself.
                stMessage = SendTeldaRel(txtTeldaRelUserID.Text, txtTeldaRelpassword.Text, txtTeldaRelSenderID.Text, Replace(reader.Item(0).ToString(), "+", ""), stMessage, reader.Item(5), stText)
                ' The fifth value is the exception text for tbFailed, or the message id for tbSent.
                If stMessage = "" Or Microsoft.VisualBasic.Left(stMessage, 1) = "-" Then
                    myCmd2.CommandText = "INSERT INTO tbFailed (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,fstExceptionMsg,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS,fblRetry) VALUES(?,?,?,?,?,0,'',?,?,?,False)"
                    ' The row in tbFailed stores this fixed text, not the gateway's answer.
                    stMessage = "Negative response (might be inssuficient balance)"
                    blFailed = True
                Else
                    ' The text before the first comma is the message id, as in SendOutbox.
                    myCmd2.CommandText = "INSERT INTO tbSent (fdtSentDate,fstSentTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS) VALUES(?,?,?,?,2,?,0,'',?,?,?)"
                    ' Val reads only the leading number, so an answer of "4711,ok" is stored as
                    ' 4711.
                    stMessage = CLng(Val(stMessage)).ToString()
                    blSent = True
                End If
                ' OleDb binds "?" placeholders by position, not by name. Both INSERT statements
                ' have eight placeholders in the same order, so the one parameter list below
                ' serves either table.
                myCmd2.Parameters.Clear()
                myCmd2.Parameters.AddWithValue("@Date", Date.Today)
                myCmd2.Parameters.AddWithValue("@Time", getNowTimeStr())
                myCmd2.Parameters.AddWithValue("@MobileNo", reader.Item(0).ToString())
                myCmd2.Parameters.AddWithValue("@Message", reader.Item(1).ToString())
                myCmd2.Parameters.AddWithValue("@Result", stMessage)
                myCmd2.Parameters.AddWithValue("@LongSMS", reader.Item(3))
                myCmd2.Parameters.AddWithValue("@EncodingSMS", reader.Item(4))
                myCmd2.Parameters.AddWithValue("@AlertSMS", reader.Item(5))
                ' There is no Try block here, so if the INSERT throws, the DELETE below never runs
                ' and the row stays in tbOutbox.
                myCmd2.ExecuteNonQuery()
                myCmd2.Parameters.Clear()
                ' The outbox row is removed only after its copy is written, which keeps a message
                ' from vanishing without a tbSent or tbFailed record.
                myCmd2.CommandText = "DELETE FROM tbOutbox WHERE finOutboxID=?"
                myCmd2.Parameters.AddWithValue("@OutboxID", reader.Item(2))
                myCmd2.ExecuteNonQuery()
                blOutbox = True
            Loop
            reader.Close()
            myCmd.Dispose()
            myCmd2.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' An ID longer than 11 characters cancels validation, which keeps focus in the box until the
    ''' text is shortened.
    ''' </summary>
    Private Sub txtTeldaRelSenderID_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTeldaRelSenderID.Validating
        Dim stSenderID As String

        stSenderID = txtTeldaRelSenderID.Text
        If Len(stSenderID) > 11 Then
            MsgBox("Maximum characters for Sender id is 11 chars!", MsgBoxStyle.Critical, "Warning")
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' The timer is stopped while ReadInboxOlder runs, so a tick cannot start a second read before
    ''' the first ends, even if a message box pumps events.
    ''' </summary>
    Private Sub tmrReadInbox_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReadInbox.Tick
        tmrReadInbox.Enabled = False
        ReadInboxOlder()
        tmrReadInbox.Enabled = True
    End Sub
    Private Sub tmrSMSBox_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSMSBox.Tick
        tmrSMSBox.Enabled = False
        ' Sending is skipped while objSMS is not connected, but RefreshBox still runs on every
        ' tick.
        If objSMS.IsConnected Then
            SendOutbox()
        End If
        RefreshBox()
        tmrSMSBox.Enabled = True
    End Sub
    Private Sub tmrSendBox_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSendBox.Tick
        ' Runs only while the TeldaRel server is enabled (DISABLE TeldaRel is then clickable).
        tmrSendBox.Enabled = False
        ' If SendTeldaRel disables the server during the pass, the line below leaves the timer
        ' off. Clicking ENABLE restarts it.
        If btnDisconnectServer.Enabled Then
            SendOutboxTeldaRel()
        End If
        tmrSendBox.Enabled = btnDisconnectServer.Enabled
    End Sub
    ''' <summary>
    ''' Each tick moves expired scheduled items to the outbox, queues birthday messages and then
    ''' checks the auto-pause hour, with the timer stopped until all three return.
    ''' </summary>
    Private Sub tmrSchedule_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSchedule.Tick
        tmrSchedule.Enabled = False
        MoveAllExpiredSCD2Outbox()
        SendBirthdaySMS()
        CheckAutoPause()
        tmrSchedule.Enabled = True
    End Sub
    ''' <summary>
    ''' Enabling starts both tmrSMSBox and tmrSendBox.
    ''' </summary>
    Private Sub btnConnectServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectServer.Click
        btnConnectServer.Enabled = False
        btnDisconnectServer.Enabled = True
        tmrSMSBox.Enabled = True
        tmrSendBox.Enabled = True
    End Sub
    ''' <summary>
    ''' Disabling stops only tmrSendBox, so tmrSMSBox keeps running. The running pass of
    ''' SendOutboxTeldaRel also ends at its next row, because it reads this button's state.
    ''' </summary>
    Private Sub btnDisconnectServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnectServer.Click
        btnConnectServer.Enabled = True
        btnDisconnectServer.Enabled = False
        tmrSendBox.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the value after the first "=" on lines of server.ini that begin with SERVER, in any
    ''' case. If several lines match, the last one wins. A missing or unreadable file shows the
    ''' error and returns "".
    ''' </summary>
    Private Function GetServer() As String
        Dim stData As String = ""
        Dim lnPos As Byte = 0
        Dim objStreamReader As System.IO.StreamReader
        Dim stPath As String
        Dim stTmpServer As String = ""

        stPath = ""
        GetServer = ""
        stTmpServer = ""

        Try
            objStreamReader = File.OpenText(Application.StartupPath & "\server.ini")
            While objStreamReader.EndOfStream = False
                stData = objStreamReader.ReadLine
                ' The match is on the first six letters only, so a line such as "SERVERS=x" would
                ' match too.
                If Strings.Left(UCase(stData), 6) = "SERVER" Then
                    lnPos = InStr(stData, "=")
                    If lnPos > 0 Then
                        stTmpServer = Strings.Right(stData, Len(stData) - lnPos)
                    End If
                End If
            End While


            objStreamReader.Close()
            GetServer = stTmpServer
        Catch excServer As Exception
            MsgBox(excServer.Message, MsgBoxStyle.Critical, "WARNING")
        End Try

    End Function
    ''' <summary>
    ''' Reads data.ini the same way GetServer reads server.ini, looking for lines that start with
    ''' PORT. A missing file shows the error and returns "".
    ''' </summary>
    Private Function GetCommPort() As String
        Dim stData As String = ""
        Dim lnPos As Byte = 0
        Dim objStreamReader As System.IO.StreamReader
        Dim stTmpPort As String = ""

        GetCommPort = ""
        stTmpPort = ""

        Try
            objStreamReader = File.OpenText(Application.StartupPath & "\data.ini")
            While objStreamReader.EndOfStream = False
                stData = objStreamReader.ReadLine
                If Strings.Left(UCase(stData), 4) = "PORT" Then

                    lnPos = InStr(stData, "=")
                    If lnPos > 0 Then
                        stTmpPort = Strings.Right(stData, Len(stData) - lnPos)
                    End If
                End If
            End While


            objStreamReader.Close()
            GetCommPort = stTmpPort
        Catch excCommPort As Exception
            MsgBox(excCommPort.Message, MsgBoxStyle.Critical, "WARNING")
        End Try

    End Function
    ''' <summary>
    ''' Sets the line starting with stKey (as GetCommPort and GetServer find it) in the ini file
    ''' beside the program to stKey=stValue, or adds it; the other lines stay.
    ''' </summary>
    Private Sub SetIniValue(ByVal stFile As String, ByVal stKey As String, ByVal stValue As String)
        ' stFile is joined to the startup folder with no separator added, so it must begin with a
        ' backslash, as in "\data.ini". A missing file throws out of this method.
        Dim stLines As New List(Of String)(File.ReadAllLines(Application.StartupPath & stFile))
        Dim blFound As Boolean = False
        Dim i As Integer

        For i = 0 To stLines.Count - 1
            ' Only the line is upper-cased, so stKey must be given in upper case to match, for
            ' example "PORT". Every matching line is rewritten, not just the first.
            If Strings.Left(UCase(stLines(i)), Len(stKey)) = stKey Then
                stLines(i) = stKey & "=" & stValue
                blFound = True
            End If
        Next
        If Not blFound Then stLines.Add(stKey & "=" & stValue)
        File.WriteAllLines(Application.StartupPath & stFile, stLines)
    End Sub
    ''' <summary>
    ''' Reads the FOLDER DATA path from data.ini and stores it, with a trailing backslash, in
    ''' Constanta.cDataPath. It also builds the Jet 4.0 connection string in Constanta.cConStr for
    ''' dbALL.MDB in that folder.
    ''' </summary>
    Private Sub GetConStr()
        Dim stData As String = ""
        Dim lnPos As Byte = 0
        Dim objStreamReader As System.IO.StreamReader
        Dim stFolderData As String

        stFolderData = ""

        Try
            objStreamReader = File.OpenText(Application.StartupPath & "\data.ini")
            While objStreamReader.EndOfStream = False
                stData = objStreamReader.ReadLine
                If Strings.Left(UCase(stData), 11) = "FOLDER DATA" Then
                    lnPos = InStr(stData, "=")
                    If lnPos > 0 Then
                        stFolderData = Strings.Right(stData, Len(stData) - lnPos) ' assign database path
                    End If
                End If
            End While


            objStreamReader.Close()
        Catch excConStr As Exception
            MsgBox(excConStr.Message, MsgBoxStyle.Critical, "WARNING")
        End Try
        ' When the file could not be read, stFolderData is still "" and becomes "\", so the
        ' database path becomes "\dbALL.MDB".
        If Strings.Right(stFolderData, 1) <> "\" Then
            stFolderData = stFolderData & "\"
        End If
        Constanta.cDataPath = stFolderData

        Constanta.cConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & stFolderData & "dbALL.MDB;Jet OLEDB:Database Password = YOUR_DB_PASSWORD"
    End Sub

    Private Sub txtSenderIDpwd_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSenderIDpwd.TextChanged

    End Sub

    ''' <summary>
    ''' Compares the typed text with fstReserverd5 in tbSetup. On a match, txtTeldaRelSenderID
    ''' becomes editable and gets focus.
    ''' </summary>
    Private Sub txtSenderIDpwd_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenderIDpwd.Validated
        Dim cmd As New OleDbCommand
        Dim stPassword As String = ""

        If txtSenderIDpwd.Text <> "" Then
            If ocn.State = ConnectionState.Closed Then
                ocn.Open()
            End If
            cmd.Connection = ocn
            stSQL = "SELECT fstReserverd5 FROM tbSetup"
            cmd.CommandText = stSQL
            ' Appending "" turns a missing row, where ExecuteScalar returns Nothing, into "". Such
            ' an empty stored value always ends in "Validation failed!", so the sender ID stays
            ' read-only.
            stPassword = cmd.ExecuteScalar & ""
            If stPassword <> "" Then
                If txtSenderIDpwd.Text = stPassword Then
                    txtTeldaRelSenderID.ReadOnly = False
                    txtTeldaRelSenderID.Focus()
                Else
                    MsgBox("Validation failed!", MsgBoxStyle.Critical, "Warning")
                End If
            Else
                MsgBox("Validation failed!", MsgBoxStyle.Critical, "Warning")
            End If
            cmd.Dispose()
            cmd = Nothing
        End If
    End Sub

    Private Sub AutoRegistrationCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoRegistrationCodeToolStripMenuItem.Click
        fmAutoRegCode.Show()
    End Sub
    Private Sub GeneralAutoreplyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneralAutoreplyToolStripMenuItem.Click
        fmAutoReply.Show()
    End Sub
    Private Sub SMSTemplateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSTemplateToolStripMenuItem.Click
        fmTemplates.Show()
    End Sub
    Private Sub VariablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VariablesToolStripMenuItem.Click
        fmVariables.Show()
    End Sub
    Private Sub InternalContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternalContactsToolStripMenuItem.Click
        fmInternalContacts.Show()
    End Sub
    ''' <summary>
    ''' Shows the count that InstanceCount returns for line feeds in the box, with thousands
    ''' separators, so 1234 is shown as "1,234 Number(s)".
    ''' </summary>
    Private Sub txtToMobileNo_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtToMobileNo.Validated
        Dim lnCount As Integer
        lnCount = InstanceCount(txtToMobileNo.Text, vbLf)
        lblGrossCount.Text = Format(lnCount, "#,##0") & " Number(s)"
        lblGrossCount.Visible = True
    End Sub
    ''' <summary>
    ''' Adds the number to tbContactsUnsub only when it is not already there. It uses ocn without
    ''' opening it, so the connection must already be open.
    ''' </summary>
    Private Sub InsertBlankUnsub(ByVal stNo As String)
        Dim cmd As New OleDbCommand
        Dim drw As OleDbDataReader

        cmd.Connection = ocn
        stSQL = "SELECT fstMobileNo FROM tbContactsUnsub" & _
                " WHERE fstMobileNo=?"
        cmd.CommandText = stSQL
        cmd.Parameters.AddWithValue("@MobileNo", If(stNo, ""))
        drw = cmd.ExecuteReader
        If drw.HasRows = False Then
            drw.Close()
            ' The dates are written into the SQL as Jet # literals in month/day/year order. The
            ' birthdate is a fixed 1901 placeholder with birthday SMS off, and fdtUnsubDate is set
            ' to today.
            stSQL = "INSERT INTO tbContactsUnsub" & _
                    " (fstGroupCode,fstMobileNo,fstContactName,fdtBirthdate,fblSendBirthdaySMS,fstVar1,fstVar2,fstVar3,fstVar4,fstVar5,fdtUnsubDate)" & _
                    " VALUES('',?,'** From Unsub Code **',#" & FormatDateMDY("01/01/1901") & "#,false,'','','','','',#" & FormatDateMDY(Date.Today) & "#)"
            cmd.CommandText = stSQL
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@MobileNo", Trim(stNo))
            cmd.ExecuteNonQuery()
        Else
            drw.Close()
        End If
        drw = Nothing
        cmd = Nothing
    End Sub
    ''' <summary>
    ''' Returns fstAddress of the first tbInternalContacts row whose fstName matches. With no match,
    ''' or on any error (including a null address that cannot be assigned to a String), it returns "
    ''' ??? ".
    ''' </summary>
    Private Function GetInternalContactAddress(ByVal stContactName As String) As String
        Dim com As OleDbCommand
        Dim rs As OleDbDataReader

        GetInternalContactAddress = " ??? "

        Try
            com = New OleDbCommand
            com.Connection = ocn
            stSQL = "SELECT fstAddress FROM tbInternalContacts" & _
                    " WHERE fstName=?"
            com.CommandText = stSQL
            com.Parameters.AddWithValue("@Name", If(stContactName, ""))
            rs = com.ExecuteReader
            If rs.HasRows Then
                rs.Read()
                GetInternalContactAddress = rs(0)
            End If
            rs.Close()
            rs = Nothing
            com = Nothing
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "Warning")
        End Try
    End Function
    ''' <summary>
    ''' Reads the first worksheet of an Excel file through Office interop. It builds one appointment
    ''' message per data row into tbOutbox and adds each new mobile number to the APT contact group.
    ''' </summary>
    Private Sub btnImportOutbox_Click(sender As System.Object, e As System.EventArgs) Handles btnImportOutbox.Click
        Dim stPath As String = ""
        Dim lnRows As Integer
        Dim lnCols As Integer
        Dim c As OleDbCommand
        Dim stAppointmentWith As String = ""
        Dim stDoctor As String = ""
        Dim stStdNo As String = ""
        Dim stMobileNo As String = ""
        Dim stAddress As String = ""
        Dim stAppointmentAt As String = ""
        Dim stMsg As String = ""
        Dim stTodayDate As String = ""
        Dim stNowTime As String = ""
        Dim objCell As Object
        Dim lnCountMsg As Long = 0
        Dim lnCountNo As Long = 0
        Dim lnCountRows As Long = 0
        Dim lnRow As Integer
        Dim lnCol As Integer
        Dim stValue As String
        Try
            stPath = ""
            OpenFileDialog.FileName = "" ' Nama File
            OpenFileDialog.Filter = "Excel 97-2003|*.xls|Excel 2007|*.xlsx"
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                c = New OleDbCommand
                stDoctor = ""
                stAppointmentWith = ""
                stStdNo = ""
                stMobileNo = ""
                stAppointmentAt = ""
                stValue = ""
                stMsg = ""
                stAddress = ""
                stTodayDate = ""
                stNowTime = ""

                lnCountRows = 0
                lnCountMsg = 0
                lnCountNo = 0

                c.Connection = ocn

                stPath = OpenFileDialog.FileName

                Dim excelApp As New Microsoft.Office.Interop.Excel.Application
                Dim excelBook As Microsoft.Office.Interop.Excel.Workbook
                Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet
                Dim excelRange As Microsoft.Office.Interop.Excel.Range

                excelBook = excelApp.Workbooks.Open(stPath)
                excelSheet = excelBook.Worksheets(1)

                excelRange = excelSheet.UsedRange

                lnCountRows = excelRange.Rows.Count

                pbarImportOutbox.Visible = True
                pbarImportOutbox.Value = 0
                ' Data starts on row 3, so the first two rows of the used range are never read.
                For lnRow = 3 To excelRange.Rows.Count
                    ' Progress is the row number divided by the total rows, so row 50 of 200 shows
                    ' 25.
                    pbarImportOutbox.Value = CInt(lnRow / (lnCountRows) * 100)
                    stStdNo = ""
                    stAppointmentWith = ""
                    stAppointmentAt = ""
                    stMobileNo = ""

                    For lnCol = 1 To excelRange.Columns.Count
                        objCell = excelRange.Cells(lnRow, lnCol)
                        ' An empty cell gives Nothing, which VB compares equal to "", so an empty
                        ' cell never overwrites a value. Numeric cells are converted to text.
                        stValue = objCell.value
                        Select Case lnCol
                            Case 1
                                ' A value in column 1 marks a heading row. It becomes stDoctor for
                                ' the rows below it until the next heading, and Exit For means a
                                ' heading row never produces a message.
                                If stValue <> "" Then
                                    stDoctor = stValue
                                    Exit For
                                End If
                            Case 2
                                If stValue <> "" Then
                                    stAppointmentWith = stValue
                                End If
                            Case 3
                                If stValue <> "" Then
                                    stStdNo = stValue
                                End If
                            Case 4
                                If stValue <> "" Then
                                    ' The number goes through GetValidMobileNo. If the result is
                                    ' "", the row gets no message.
                                    stMobileNo = GetValidMobileNo(stValue)
                                End If
                            Case 5
                                If stValue <> "" Then
                                    stAppointmentAt = stValue
                                End If
                        End Select

                        ' A message is built only once the doctor and all four columns of this row
                        ' are known. Columns 2 to 5 are reset at the start of each row.
                        If stDoctor <> "" And stAppointmentWith <> "" And stStdNo <> "" And stMobileNo <> "" And stAppointmentAt <> "" Then
                            stAddress = GetInternalContactAddress(stDoctor)
                            stTodayDate = getTodayDateStrMDY()
                            stNowTime = getNowTimeStr()
                            lnCountMsg = lnCountMsg + 1
                            ' For example, a row with "Room 4", "S12", a mobile number and "10:00"
                            ' under heading "Dr A" gives "Dear S12, Your appointment with Dr A is
                            ' at Room 4, 10:00, at " followed by the address.
                            stMsg = "Dear " & stStdNo & ", Your appointment with " & stDoctor & " is at " & stAppointmentWith & ", " & stAppointmentAt & ", at " & stAddress
                            ' Only the mobile number and message are parameters. The date, time,
                            ' combo indexes and the alert flag are written into the SQL text, and
                            ' the flag appears as True or False.
                            stSQL = "INSERT INTO tbOutbox (fdtOutboxDate,fstOutboxTime,fstMobileNo,fstMessage,finStatus,finMessageID,fblRead,fstOutboxRef,fbyLongSMS,fbyEncodingSMS,fblAlertSMS)" & _
                                    " VALUES(#" & stTodayDate & "#,'" & stNowTime & "',?," & _
                                    "?" & ",0,0,0,''," & cboLongMsg.SelectedIndex.ToString & "," & cboEncoding.SelectedIndex.ToString & "," & chkAlert.Checked.ToString & ")"
                            c.CommandText = stSQL
                            c.Parameters.Clear()
                            c.Parameters.AddWithValue("@MobileNo", stMobileNo)
                            c.Parameters.AddWithValue("@Message", If(stMsg, ""))
                            ' The contact is created before the outbox row, and lnCountNo counts
                            ' only numbers that were new to tbContacts.
                            If CreateContact("APT", stMobileNo, stStdNo, stDoctor, stTodayDate & " " & stNowTime) Then
                                lnCountNo = lnCountNo + 1
                            End If

                            c.ExecuteNonQuery()
                            ' One message a row: the columns after the fifth are not read.
                            Exit For
                        End If
                    Next
                Next

                ' Excel is closed and its COM objects released only on this path. An exception
                ' jumps to the message box below.
                blOutbox = True
                pbarImportOutbox.Visible = False
                QOutboxTableAdapter.Fill(DsSMSbox.qOutbox)
                MsgBox("Total " & lnCountNo.ToString & " Contact(s) added to phonebook!", MsgBoxStyle.Information, "Attention")
                MsgBox("Total SMS(es) Created : " & lnCountMsg.ToString, MsgBoxStyle.Information, "Attention")
                excelBook.Close()
                excelApp.Quit()

                c.Dispose()
                c = Nothing

                releaseObject(excelApp)
                releaseObject(excelBook)
                releaseObject(excelSheet)
            End If
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "Warning")
        End Try
    End Sub
    ''' <summary>
    ''' Makes sure the group exists, then adds the number to tbContacts and tbGroupMembers. It
    ''' returns True only when the number was new and both inserts succeeded; an existing number or
    ''' a failed insert returns False.
    ''' </summary>
    Private Function CreateContact(ByVal stGroupName As String, ByVal stMobileNo As String, ByVal stName As String, ByVal stF1 As String, ByVal stF2 As String) As Boolean
        Dim c As New OleDbCommand
        Dim r As OleDbDataReader

        If ocn.State = ConnectionState.Closed Then
            ocn.Open()
        End If

        CreateContact = True

        c.Connection = ocn
        c.CommandText = "SELECT * FROM tbGroups WHERE fstGroupCode=?"
        c.Parameters.AddWithValue("@GroupCode", If(stGroupName, ""))
        r = c.ExecuteReader
        If r.HasRows = False Then
            r.Close()
            ' The @GroupCode parameter from the SELECT is still bound, so this INSERT reuses it
            ' without being given it again.
            c.CommandText = "INSERT INTO tbGroups (fstGroupCode) VALUES(?)"
            c.ExecuteNonQuery()
        Else
            r.Close()
        End If

        c.Parameters.Clear()
        ' The lookup trims the number. An existing match skips both inserts, so no second group
        ' membership is added.
        c.CommandText = "SELECT fstMobileNo FROM tbContacts WHERE fstMobileNo=?"
        c.Parameters.AddWithValue("@MobileNo", Trim(stMobileNo))
        r = c.ExecuteReader
        If r.HasRows = False Then
            r.Close()
            Try
                ' Names longer than 50 characters are cut to their first 50.
                If Len(stName) > 50 Then
                    stName = Strings.Left(stName, 50)
                End If
                c.Parameters.Clear()
                c.CommandText = "INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName,fstVar1,fstVar2,fstVar3,fstVar4,fstVar5)" & _
                                                 " VALUES(?,?,?,?,?,'','','')"
                c.Parameters.AddWithValue("@GroupCode", If(stGroupName, ""))
                c.Parameters.AddWithValue("@MobileNo", If(stMobileNo, ""))
                c.Parameters.AddWithValue("@ContactName", If(stName, ""))
                c.Parameters.AddWithValue("@Var1", If(stF1, ""))
                c.Parameters.AddWithValue("@Var2", If(stF2, ""))
                c.ExecuteNonQuery()
                c.Parameters.Clear()
                c.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo)" & _
                                           " VALUES(?,?)"
                c.Parameters.AddWithValue("@GroupCode", If(stGroupName, ""))
                c.Parameters.AddWithValue("@MobileNo", If(stMobileNo, ""))
                c.ExecuteNonQuery()
            Catch exc As Exception
                ' Besides returning False and showing the error, the failure path sets tmrSendBox
                ' to match whether the server is currently enabled.
                CreateContact = False
                tmrSendBox.Enabled = btnDisconnectServer.Enabled
                MsgBox(exc.Message, MsgBoxStyle.Critical, "Warning")
            End Try
        Else
            CreateContact = False
        End If
        c.Dispose()
        r.Close()
        r = Nothing
    End Function
    ''' <summary>
    ''' Releases a COM object from the Excel import and forces a garbage collection whether or not
    ''' the release succeeded. A release error is ignored.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
        ' The string "2" passed here and "3" passed in btnSearch2_Click are the only difference
        ' between the two search buttons.
        Dim frm As New fmContactList("2")
        frm.Show()
    End Sub

    Private Sub btnReset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset1.Click
        txtToMobileNo1.Text = ""
        lstBoxFinal2.Items.Clear()
        txtToMobileNo1.Focus()
    End Sub

    Private Sub btnReset2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset2.Click
        txtToMobileNo2.Text = ""
        lstBoxFinal2.Items.Clear()
        txtToMobileNo2.Focus()
    End Sub

    Private Sub btnSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch2.Click
        Dim frm As New fmContactList("3")
        frm.Show()
    End Sub

    Private Sub tabSMSbox_Click(sender As System.Object, e As System.EventArgs) Handles tabSMSbox.Click

    End Sub
End Class
