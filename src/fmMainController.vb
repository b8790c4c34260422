' Loads and saves the program's modem and messaging settings, moving them between an OLE DB
' database and the main form's controls, and confirms before the form closes. LoadGSettings fills
' the serial-port combo boxes, message texts and credentials from the first row of tbGSettings and
' tbSetup. btnSave_Click writes the controls back to those tables and to two ini files, then
' refreshes the shared values in Constanta. Both methods share the single connection ocn, opening
' it only when it is closed and leaving it open. Closing asks for confirmation unless
' Constanta.cblCanceld is set, and objSMS is disconnected once the form has closed.
Imports System.Data.OleDb
Imports mCore

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTimeout As System.Windows.Forms.TextBox
    Friend WithEvents txtSendRetry As System.Windows.Forms.TextBox
    Friend WithEvents txtSendDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtPIN As System.Windows.Forms.TextBox
    Friend WithEvents cboFlowControl As System.Windows.Forms.ComboBox
    Friend WithEvents cboStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents cboBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents cboPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents txtPrefixNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoResponseText As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoResponse As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearScreen As System.Windows.Forms.CheckBox
    Friend WithEvents txtUnsubcode As System.Windows.Forms.TextBox
    Friend WithEvents txtBirthdaySMSText As System.Windows.Forms.TextBox
    Friend WithEvents txtBirthdaySMStime As System.Windows.Forms.TextBox
    Friend WithEvents txtUnsubReplyText As System.Windows.Forms.TextBox
    Friend WithEvents chkPauseOutbox As System.Windows.Forms.CheckBox
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOutAllTomorrowsScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOutAllThisMonthsScheduleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendOutAllExpiredJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualUnsubToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMobileNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMobileNumberToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMobileNumberToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMobileNumberToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMobileNumberToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboServer As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents btnExportFinalList As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared WithEvents so its events can be bound with Handles clauses; it lives as long as the
    ''' form and is disconnected in FormClosed.
    ''' </summary>
    Dim WithEvents objSMS As New SMS
    ''' <summary>
    ''' LoadGSettings and btnSave_Click open this connection only when it is closed and never close
    ''' it, so later calls reuse the open connection.
    ''' </summary>
    Dim ocn As New OleDbConnection

    Private Sub GroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupsToolStripMenuItem.Click
        fmGroups.Show()
    End Sub

    Private Sub fmMainController_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed runs only when FormClosing was not cancelled, so objSMS is disconnected only
        ' after the close has been confirmed or the confirmation was skipped.
        objSMS.Disconnect()
    End Sub

    Private Sub fmMainController_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When Constanta.cblCanceld is True the form closes without asking; otherwise answering No
        ' sets e.Cancel, which keeps the form open and skips FormClosed.
        If Constanta.cblCanceld = False Then
            If MsgBox("Close this application?", MsgBoxStyle.YesNo, "Closing application") = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares every item of cboPort with stPort, and a later match overwrites an earlier one.
    ''' With no match it returns 0, so the first port gets selected; for items COM1, COM3, COM4,
    ''' "COM3" gives 1 and "COM7" gives 0.
    ''' </summary>
    Private Function getPortIndex(ByVal stPort As String) As Int16
        Dim iCount As Int16
        Dim I As Int64
        Dim ptIndex As Int16
        iCount = cboPort.Items.Count
        I = 0
        ptIndex = 0
        For I = 0 To iCount - 1
            If cboPort.Items(I) = stPort Then
                ptIndex = I
            End If
        Next
        Return ptIndex
    End Function
    Private Sub LoadGSettings()
        Dim cmdConfig As New OleDbCommand
        Dim drConfig As OleDbDataReader

        ' This box is checked whether or not a settings row exists.
        chkCheckUnsub.Checked = True

        If ocn.State = ConnectionState.Closed Then
            ocn.Open()
        End If

        cmdConfig.Connection = ocn
        cmdConfig.CommandText = "SELECT * FROM tbGSettings"
        drConfig = cmdConfig.ExecuteReader
        ' Read is called before HasRows is tested, and only the first row of tbGSettings is used.
        drConfig.Read()
        If drConfig.HasRows Then
            ' The port is restored only while the connect button is enabled and ports are listed;
            ' the table holds just the number, so a stored 3 is looked up as "COM3".
            If btnConnect.Enabled = True AndAlso cboPort.Items.Count > 0 Then
                cboPort.SelectedIndex = getPortIndex("COM" & drConfig.Item(1).ToString)
            End If
            ' Columns 1 to 12 are read by position, so the table's column order must match. The
            ' combo boxes are stored as selected indexes rather than values, and btnSave_Click
            ' writes SelectedIndex back, so the item lists must keep the same order between a save
            ' and a load.
            cboBaudRate.SelectedIndex = CInt(drConfig.Item(2))
            cboDataBits.SelectedIndex = CInt(drConfig.Item(3))
            cboParity.SelectedIndex = CInt(drConfig.Item(4))
            cboStopBits.SelectedIndex = CInt(drConfig.Item(5))
            cboFlowControl.SelectedIndex = CInt(drConfig.Item(6))
            txtPIN.Text = drConfig.Item(7)
            txtSendDelay.Text = drConfig.Item(8)
            txtSendRetry.Text = drConfig.Item(9)
            txtTimeout.Text = drConfig.Item(10)
            txtPrefixNumber.Text = drConfig.Item(11)
            ' Mirrors the prefix into Constanta.cCountryCode; btnSave_Click refreshes the same
            ' value after a save.
            Constanta.cCountryCode = txtPrefixNumber.Text
            chkAutoResponse.Checked = CBool(drConfig.Item(12))

            ' DBNull.ToString returns an empty string, so a null column and an empty column both
            ' fall back to the default here and in the checks below.
            If String.IsNullOrEmpty(drConfig.Item("fstAutoResponseText").ToString) Then
                txtAutoResponseText.Text = ""
            Else
                txtAutoResponseText.Text = drConfig.Item("fstAutoResponseText")
            End If
            ' Set explicitly because CheckedChanged fires only when Checked actually changes, so
            ' an unchanged checkbox would otherwise leave the text box in its previous state.
            If chkAutoResponse.Checked Then
                txtAutoResponseText.Enabled = True
            Else
                txtAutoResponseText.Enabled = False
            End If

            If String.IsNullOrEmpty(drConfig.Item("fstUnsubCode").ToString) Then
                txtUnsubcode.Text = ""
            Else
                txtUnsubcode.Text = drConfig.Item("fstUnsubCode")
            End If
            Constanta.cUnsubcode = txtUnsubcode.Text

            If String.IsNullOrEmpty(drConfig.Item("fstUnsubReplyText").ToString) Then
                txtUnsubReplyText.Text = ""
            Else
                txtUnsubReplyText.Text = drConfig.Item("fstUnsubReplyText")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstBirthdaySMStime").ToString) Then
                ' A missing birthday send time defaults to "12:00:00".
                txtBirthdaySMStime.Text = "12:00:00"
            Else
                txtBirthdaySMStime.Text = drConfig.Item("fstBirthdaySMSTime")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstBirthdaySMSText").ToString) Then
                txtBirthdaySMSText.Text = ""
            Else
                txtBirthdaySMSText.Text = drConfig.Item("fstBirthdaySMSText")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fblPauseOutbox").ToString) Then
                chkPauseOutbox.Checked = False
            Else
                chkPauseOutbox.Checked = CBool(drConfig.Item("fblPauseOutbox"))
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstRegCode").ToString) Then
                txtSerialNumber.Text = ""
            Else
                txtSerialNumber.Text = drConfig.Item("fstRegCode")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstPassword").ToString) Then
                txtPassword.Text = ""
            Else
                txtPassword.Text = drConfig.Item("fstPassword")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstTeldaReluserID").ToString) Then
                txtTeldaRelUserID.Text = ""
            Else
                txtTeldaRelUserID.Text = drConfig.Item("fstTeldaReluserID")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstTeldaRelpassword").ToString) Then
                txtTeldaRelpassword.Text = ""
            Else
                txtTeldaRelpassword.Text = drConfig.Item("fstTeldaRelpassword")
            End If
            If String.IsNullOrEmpty(drConfig.Item("fstTeldaRelsenderID").ToString) Then
                txtTeldaRelSenderID.Text = ""
            Else
                txtTeldaRelSenderID.Text = drConfig.Item("fstTeldaRelsenderID")
            End If
            ' Whenever a settings row exists, clear screen is checked and the serial number is
            ' made read-only; btnSave_Click does not write fstRegCode, so the serial number is
            ' only displayed.
            chkClearScreen.Checked = True
            txtSerialNumber.ReadOnly = True
        End If
        ' The first reader is closed before the same command and connection are used again for
        ' tbSetup.
        drConfig.Close()
        cmdConfig.CommandText = "SELECT * FROM tbSetup"
        drConfig = cmdConfig.ExecuteReader
        ' Here HasRows is tested before Read. The reserved columns hold the proxy, the network
        ' user name and the network password, in that order.
        If drConfig.HasRows Then
            drConfig.Read()
            If IsDBNull(drConfig.Item("fstReserverd1")) Then
                txtProxy.Text = ""
            Else
                txtProxy.Text = drConfig.Item("fstReserverd1")
            End If
            If IsDBNull(drConfig.Item("fstReserverd2")) Then
                txtNetUserName.Text = ""
            Else
                txtNetUserName.Text = drConfig.Item("fstReserverd2")
            End If
            If IsDBNull(drConfig.Item("fstReserverd3")) Then
                txtNetPassword.Text = ""
            Else
                txtNetPassword.Text = drConfig.Item("fstReserverd3")
            End If
            ' The pause time is copied only when it is not null; otherwise txtAutoPauseTime keeps
            ' whatever text it already had.
            If Not IsDBNull(drConfig.Item("fstPauseTime")) Then
                txtAutoPauseTime.Text = drConfig.Item("fstPauseTime")
            End If
        End If
        drConfig.Close()
        cmdConfig.Dispose()
        drConfig = Nothing
        cmdConfig = Nothing
    End Sub

    ''' <summary>
    ''' Writes back what LoadGSettings reads, in the same columns and forms, and the port and server
    ''' that GetCommPort and GetServer read from data.ini and server.ini.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim cmdConfig As New OleDbCommand
        ' "COM3" becomes "3"; Val turns it into the number 3 for finPort, and the ini file gets
        ' the text "3".
        Dim stPort As String = Replace(cboPort.Text, "COM", "")

        Try
            If ocn.State = ConnectionState.Closed Then
                ocn.Open()
            End If
            cmdConfig.Connection = ocn
            ' OLE DB binds "?" placeholders by the order in which parameters are added, not by
            ' their names, so the AddWithValue calls below must follow this column list exactly.
            ' The statement has no WHERE clause, so it applies to every row of tbGSettings.
            cmdConfig.CommandText = "UPDATE tbGSettings SET finPort=?,finBaudRate=?,finDataBit=?,finParity=?,finStopbit=?,finFlowControl=?,fstPIN=?,finSendDelay=?,finSendRetry=?,finSendTimeOut=?,fstPrefixCountryCode=?,fblAutoResponse=?," & _
                                    "fstAutoResponseText=?,fstUnsubCode=?,fstUnsubReplyText=?,fstBirthdaySMStime=?,fstBirthdaySMSText=?,fblPauseOutbox=?,fstPassword=?,fstTeldaReluserID=?,fstTeldaRelpassword=?,fstTeldaRelsenderID=?"
            ' Val returns 0 for text that does not start with a number, so an empty port, delay,
            ' retry or timeout box is stored as 0.
            cmdConfig.Parameters.AddWithValue("@Port", Val(stPort))
            cmdConfig.Parameters.AddWithValue("@BaudRate", cboBaudRate.SelectedIndex)
            cmdConfig.Parameters.AddWithValue("@DataBit", cboDataBits.SelectedIndex)
            cmdConfig.Parameters.AddWithValue("@Parity", cboParity.SelectedIndex)
            cmdConfig.Parameters.AddWithValue("@Stopbit", cboStopBits.SelectedIndex)
            cmdConfig.Parameters.AddWithValue("@FlowControl", cboFlowControl.SelectedIndex)
            cmdConfig.Parameters.AddWithValue("@PIN", txtPIN.Text)
            cmdConfig.Parameters.AddWithValue("@SendDelay", Val(txtSendDelay.Text))
            cmdConfig.Parameters.AddWithValue("@SendRetry", Val(txtSendRetry.Text))
            cmdConfig.Parameters.AddWithValue("@SendTimeOut", Val(txtTimeout.Text))
            cmdConfig.Parameters.AddWithValue("@PrefixCountryCode", txtPrefixNumber.Text)
            cmdConfig.Parameters.AddWithValue("@AutoResponse", chkAutoResponse.Checked)
            cmdConfig.Parameters.AddWithValue("@AutoResponseText", txtAutoResponseText.Text)
            cmdConfig.Parameters.AddWithValue("@UnsubCode", txtUnsubcode.Text)
            cmdConfig.Parameters.AddWithValue("@UnsubReplyText", txtUnsubReplyText.Text)
            cmdConfig.Parameters.AddWithValue("@BirthdaySMStime", txtBirthdaySMStime.Text)
            cmdConfig.Parameters.AddWithValue("@BirthdaySMSText", txtBirthdaySMSText.Text)
            cmdConfig.Parameters.AddWithValue("@PauseOutbox", chkPauseOutbox.Checked)
            cmdConfig.Parameters.AddWithValue("@Password", txtPassword.Text)
            cmdConfig.Parameters.AddWithValue("@TeldaReluserID", txtTeldaRelUserID.Text)
            cmdConfig.Parameters.AddWithValue("@TeldaRelpassword", txtTeldaRelpassword.Text)
            cmdConfig.Parameters.AddWithValue("@TeldaRelsenderID", txtTeldaRelSenderID.Text)
            cmdConfig.ExecuteNonQuery()

            ' Without clearing, the 22 parameters above would stay bound and the four placeholders
            ' below would take the first four of them by position.
            cmdConfig.Parameters.Clear()
            cmdConfig.CommandText = "UPDATE tbSetup SET fstReserverd1=?,fstReserverd2=?,fstReserverd3=?,fstPauseTime=?"
            cmdConfig.Parameters.AddWithValue("@Proxy", txtProxy.Text)
            cmdConfig.Parameters.AddWithValue("@NetUserName", txtNetUserName.Text)
            cmdConfig.Parameters.AddWithValue("@NetPassword", txtNetPassword.Text)
            cmdConfig.Parameters.AddWithValue("@PauseTime", txtAutoPauseTime.Text)
            cmdConfig.ExecuteNonQuery()

            SetIniValue("\data.ini", "PORT", stPort)
            ' "Server #2" is stored as "2".
            SetIniValue("\server.ini", "SERVER", Replace(cboServer.Text, "Server #", ""))

            ' The Constanta values are refreshed only after every write has succeeded; any
            ' exception jumps to Catch, leaving them at their previous values and showing the
            ' error text.
            Constanta.cCountryCode = txtPrefixNumber.Text
            Constanta.cUnsubcode = txtUnsubcode.Text
            MsgBox("Settings saved!", MsgBoxStyle.Information, "Attention")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        End Try
        ' The command is disposed after both success and failure, while ocn stays open.
        cmdConfig.Dispose()
        cmdConfig = Nothing
    End Sub

    Private Sub chkAutoResponse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoResponse.CheckedChanged
        ' Keeps the auto response text editable only while auto response is on, matching the state
        ' LoadGSettings sets at startup.
        txtAutoResponseText.Enabled = chkAutoResponse.Checked
    End Sub
End Class
