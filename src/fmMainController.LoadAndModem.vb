' Starts the main window and runs the modem session around objSMS. On load it gives the five table
' adapters one connection string and fills the five message grids. It then fills the scheduling
' and serial-setting lists, most of them preset from objSMS's current values, restores the saved
' port and server choices, and shows the login dialog modally. Connecting copies the form's serial
' settings into objSMS through SetCommParameters, reads the device details in RefreshDataModem,
' checks activation against the IMEI and starts the two polling timers. Disconnecting first saves
' the outbox pause flag, then closes the modem link.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO.File
Imports System.Text
Imports mCore
Imports System.Threading
Imports System.Math
Imports System.Data
Imports System.Data.OleDb

Imports mCore.Serialization
Imports System.IO.Ports
Imports System.Net.Mail
Imports Microsoft.Office.Interop

Partial Public Class fmMainController
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load runs before the form is first shown, so all of this, including the modal login at the
    ''' end, happens before the main window appears.
    ''' </summary>
    Private Sub fmMainController_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ports() As String

        Dim ocmd As New OleDbCommand
        Dim stPort As String = ""
        Dim stServer As String = ""

        Call GetConStr()

        txtProxy.Text = ""
        txtNetUserName.Text = ""
        txtNetPassword.Text = ""

        oBar.Visible = False
        chkCSV.Checked = False


        RefreshLinkedAccessTable()
        ' ocn is opened here and left open for later commands; btnDisconnect_Click opens it again
        ' only if it has been closed since.
        ocn.ConnectionString = cConStr
        ocn.Open()
        ocmd.Connection = ocn

        ' Each adapter gets the same connection string before its Fill below, because Fill runs on
        ' the adapter's own connection.
        QInboxTableAdapter.Connection.ConnectionString = cConStr
        QOutboxTableAdapter.Connection.ConnectionString = cConStr
        QSentTableAdapter.Connection.ConnectionString = cConStr
        QFailedTableAdapter.Connection.ConnectionString = cConStr
        QOutboxSCDTableAdapter.Connection.ConnectionString = cConStr


        Me.QFailedTableAdapter.Fill(Me.DsSMSbox.qFailed)
        Me.QSentTableAdapter.Fill(Me.DsSMSbox.qSent)
        Me.QOutboxTableAdapter.Fill(Me.DsSMSbox.qOutbox)
        Me.QInboxTableAdapter.Fill(Me.DsSMSbox.qInbox)

        Me.QOutboxSCDTableAdapter.Fill(Me.DsSMSbox.qOutboxSCD)

        ' Column 0 is hidden in each of the five grids after the tables are filled.
        dgInbox.Columns.Item(0).Visible = False
        dgOutbox.Columns.Item(0).Visible = False
        dgSent.Columns.Item(0).Visible = False
        dgFailed.Columns.Item(0).Visible = False
        dgScheduled.Columns.Item(0).Visible = False
        FixSearchBox(txtSearchInbox, txtSearchOutbox, txtSearchSent, txtSearchFailed, txtSearchScheduled)


        ' These license values are set on objSMS during load, before any Connect call from
        ' btnConnect_Click.
        objSMS.License.Company = "EXAMPLE SYSTEMS"
        objSMS.License.LicenseType = "PRO-DISTRIBUTION"
        objSMS.License.Key = "XXXX-XXXX-XXXX-XXXX"

        With Me.cboDay2Send
            .Items.Clear()
            .Items.Add("Now/today")
            .Items.Add("Tomorrow")
            .Items.Add("1 day after Tomorrow")
            .Items.Add("2 day after Tomorrow")
            .Items.Add("3 day after Tomorrow")
            .Items.Add("Custom date")
            .Items.Add("NONE")
            ' Index 6 is "NONE", so no send day is preset at startup; InitSendForm later moves
            ' this to index 0.
            .SelectedIndex = 6
        End With

        With Me.cboTime2Send
            .Items.Clear()
            .Items.Add("Immediate")
            .Items.Add("09:00")
            .Items.Add("12:00")
            .Items.Add("Afternoon 1")
            .Items.Add("Evening 6")
            .Items.Add("Custom Time")
            .Items.Add("NONE")
            ' Index 6 is "NONE" here too; InitSendForm later picks index 0, "Immediate".
            .SelectedIndex = 6
        End With

        With Me.cboRepeatingJob
            .Items.Clear()
            .Items.Add("NONE")
            .Items.Add("Daily")
            .Items.Add("Weekly")
            .Items.Add("Monthly")
            .Items.Add("3Monthly")
            .Items.Add("6Monthly")
            .Items.Add("9Monthly")
            .Items.Add("Yearly")
            ' Index 0 is "NONE", so no repeat is preset, and the repeat count starts at 1, the
            ' same values InitSendForm restores.
            .SelectedIndex = 0
        End With
        txtRepeatingTimes.Text = 1

        btnConnect.Enabled = True
        btnConnect.Text = "Connect"

        Try

            ' With no serial ports, cboPort gets no data source and Connect is disabled and
            ' relabelled. cboPort's SelectedIndex then stays -1, so SetCommParameters would skip
            ' all settings.
            ports = SerialPort.GetPortNames()
            If ports.Length > 0 Then
                Me.cboPort.DataSource = ports
                Me.cboPort.SelectedIndex = 0
            Else
                MsgBox("No Comm Ports detected!", MsgBoxStyle.Critical, "Warning")
                btnConnect.Enabled = False
                btnConnect.Text = "No ports " & vbCrLf & " detected"

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        End Try


        With Me.cboBaudRate
            .Items.Add("110")
            .Items.Add("300")
            .Items.Add("1200")
            .Items.Add("2400")
            .Items.Add("4800")
            .Items.Add("9600")
            .Items.Add("14400")
            .Items.Add("19200")
            .Items.Add("38400")
            .Items.Add("57600")
            .Items.Add("115200")
            .Items.Add("230400")
            .Items.Add("460800")
            .Items.Add("921600")
            ' Index 10 selects "115200" as the default rate; SetCommParameters later converts
            ' whichever text is chosen into mCore.BaudRate.
            .SelectedIndex = 10
        End With

        With Me.cboDataBits
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            ' FindString picks the first item whose text starts with the current DataBits number
            ' (the enum's text is its member name). If none matches it returns -1 and nothing is
            ' selected.
            .SelectedIndex = cboDataBits.FindString(CInt(objSMS.DataBits).ToString)
        End With

        With Me.cboParity
            .Items.Add("None")
            .Items.Add("Odd")
            .Items.Add("Even")
            .Items.Add("Mark")
            .Items.Add("Space")
            ' The selected index is taken straight from objSMS.Parity's value, so these items must
            ' stay in the enum's order; SetCommParameters casts the index straight back.
            .SelectedIndex = objSMS.Parity
        End With

        With Me.cboStopBits
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("1.5")
            ' Index is the StopBits value minus one: a value of 2 selects index 1, "2", and
            ' SetCommParameters adds the 1 back, turning index 1 into 2 again.
            .SelectedIndex = objSMS.StopBits - 1
        End With

        With Me.cboFlowControl
            .Items.Add("None")
            .Items.Add("Hardware")
            .Items.Add("Xon/Xoff")
            ' Like parity, the index mirrors the FlowControl value and is cast back unchanged in
            ' SetCommParameters, so item order must match the enum.
            .SelectedIndex = objSMS.FlowControl
        End With


        With Me.cboLongMsg
            .Items.Add("Truncate")
            .Items.Add("Simple Split")
            .Items.Add("Formatted Split")
            .Items.Add("Concatenate")
            ' The index is taken directly from objSMS.LongMessage, so the four items must follow
            ' that enum's order; the encoding list below works the same way.
            .SelectedIndex = objSMS.LongMessage
        End With

        With Me.cboEncoding
            .Items.Add("Default Alphabet")
            .Items.Add("ANSI (8-Bit)")
            .Items.Add("Unicode (16-Bit)")
            .SelectedIndex = objSMS.Encoding
        End With


        Me.txtValidity.Text = "24"

        With Me.cboValidity
            .Items.Add("Min")
            .Items.Add("Hour")
            .Items.Add("Day")
            .Items.Add("Week")
            ' Together with "24" above, index 1 ("Hour") presets a validity of 24 hours.
            .SelectedIndex = 1
        End With
        ' Items are only added and no index is selected, so this box starts with nothing chosen.
        With Me.cboContactVar
            .Items.Add("<name>")
            .Items.Add("<birthdate>")
            .Items.Add("<mobileno>")
            .Items.Add("<F1>")
            .Items.Add("<F2>")
            .Items.Add("<F3>")
            .Items.Add("<F4>")
            .Items.Add("<F5>")
        End With

        'also set other comm parameters
        Me.txtSendDelay.Text = (objSMS.SendDelay / 1000).ToString
        Me.txtSendRetry.Text = (objSMS.SendRetry).ToString
        Me.txtTimeout.Text = (objSMS.Timeout / 1000).ToString
        Me.chkDisableCheckPIN.Checked = objSMS.DisableCheckPIN

        '(Optional) Set custom threading values
        ' (should work fine with the default settings)
        objSMS.ReadIntervalTimeout = 100
        ' Written as 20 * 1000, the same scale factor the form uses for the stored delay and
        ' timeout values.
        objSMS.DelayAfterPIN = 20 * 1000

        ' The date/time and repeat groups start disabled, with scheduling unchecked.
        groupboxDateTime.Enabled = False
        groupboxRepeatingJob.Enabled = False
        chkSchedule.Checked = False

        lblFinalCount.Text = ""
        txtSMSContent.Text = ""

        chkPauseOutbox.Checked = False

        ' The selector is the literal "1", so only the first branch runs. The other branches hold
        ' alternative captions and the visibility of the registration controls.
        Select Case "1" 'style of teldaRel
            Case "1" 'branded version
                txtAbout.Text = "Copyright 2003-2010 Example Systems Pte Ltd" & vbCrLf & _
                        "www.examplesystems.example" & vbCrLf & vbCrLf & _
                        "Development team :" & vbCrLf & _
                        "Alex Morgan" & vbCrLf & _
                        "Sam Rivera" & vbCrLf & _
                        "Chris Taylor" & vbCrLf & _
                        "Pat Lee" & vbCrLf & vbCrLf & _
                        "All Right Reserved. The Software or any other materials provided in this package may not be modified in any way." & vbCrLf & _
                        "The Software may not be redistributed to anyone FOR NON COMMERCIAL OR COMMERCIAL." & vbCrLf & _
                        "No parts of The Software or other files provided in this package may be reproduced in part or in whole.  You may not remove any copyright or other proprietary notice from the software. You may not reverse engineer, decompile, or disassemble the software"
                Me.Text = "EXAMPLE SYSTEMS TELDAREL SYSTEM VER 7.31"
                ' The registration controls stay visible in this branch; btnConnect_Click later
                ' locks or unlocks them after comparing serial numbers.
                txtSerialNumber.Visible = True
                btnReg.Visible = True
                lblReg.Visible = True

            Case "2" ' "Your Company"
                txtAbout.Text = "Copyright 2003-2010" & vbCrLf & _
                        "Development team :" & vbCrLf & _
                        "Alex Morgan" & vbCrLf & _
                        "Sam Rivera" & vbCrLf & _
                        "Chris Taylor" & vbCrLf & _
                        "Pat Lee" & vbCrLf & vbCrLf & _
                        "All Right Reserved. The Software or any other materials provided in this package may not be modified in any way." & vbCrLf & _
                        "The Software may not be redistributed to anyone FOR NON COMMERCIAL OR COMMERCIAL." & vbCrLf & _
                        "No parts of The Software or other files provided in this package may be reproduced in part or in whole.  You may not remove any copyright or other proprietary notice from the software. You may not reverse engineer, decompile, or disassemble the software"
                Me.Text = "TELDAREL SYSTEM VER 7.31"

                txtSerialNumber.Visible = True
                btnReg.Visible = True
                lblReg.Visible = True

            Case "3"  'trial version
                txtAbout.Text = "Copyright 2003-2010 Example Systems Pte Ltd" & vbCrLf & _
                           "www.examplesystems.example" & vbCrLf & vbCrLf & _
                           "Development team :" & vbCrLf & _
                           "Alex Morgan" & vbCrLf & _
                           "Sam Rivera" & vbCrLf & _
                           "Chris Taylor" & vbCrLf & _
                           "Pat Lee" & vbCrLf & vbCrLf & _
                           "All Right Reserved. This is Trial Version. All SMS sent out will contain credits from Example Systems. While Incoming SMS will be masked. Please purchase from Example Systems, you will be sent new link to download FULLL VERSION and ACTIVATION CODE" & vbCrLf & _
                           "The Software or any other materials provided in this package may not be modified in any way." & vbCrLf & _
                           "The Software may not be redistributed to anyone FOR NON COMMERCIAL OR COMMERCIAL." & vbCrLf & _
                           "No parts of The Software or other files provided in this package may be reproduced in part or in whole.  You may not remove any copyright or other proprietary notice from the software. You may not reverse engineer, decompile, or disassemble the software"
                Me.Text = "EXAMPLE SYSTEMS TELDAREL SYSTEM VER 7.31 - TRIAL VERSION"

                txtSerialNumber.Visible = False
                btnReg.Visible = False
                lblReg.Visible = False
            Case "N"
                txtAbout.Text = "Copyright 2003-2010 Example Systems Pte Ltd" & vbCrLf & _
                           "www.examplesystems.example" & vbCrLf & vbCrLf & _
                           "Development team :" & vbCrLf & _
                           "Alex Morgan" & vbCrLf & _
                           "Sam Rivera" & vbCrLf & _
                           "Chris Taylor" & vbCrLf & _
                           "Pat Lee" & vbCrLf & vbCrLf & _
                           "All Right Reserved. This is Trial Version. All SMS sent out will contain credits from Example Systems. While Incoming SMS will be masked. Please purchase from Example Systems, you will be sent new link to download FULLL VERSION and ACTIVATION CODE" & vbCrLf & _
                           "The Software or any other materials provided in this package may not be modified in any way." & vbCrLf & _
                           "The Software may not be redistributed to anyone FOR NON COMMERCIAL OR COMMERCIAL." & vbCrLf & _
                           "No parts of The Software or other files provided in this package may be reproduced in part or in whole.  You may not remove any copyright or other proprietary notice from the software. You may not reverse engineer, decompile, or disassemble the software"
                Me.Text = "EXAMPLE SYSTEMS TELDAREL SYSTEM VER 7.31N"

                txtSerialNumber.Visible = False
                btnReg.Visible = False
                lblReg.Visible = False

            Case 9 'partner edition
                txtAbout.Text = "Copyright 2003-2010 Brightware" & vbCrLf & _
                                "www.brightware.example" & vbCrLf & vbCrLf & _
                                "Development team :" & vbCrLf & _
                                "Alex Morgan" & vbCrLf & _
                                "Sam R." & vbCrLf & _
                                "Jordan K." & vbCrLf & _
                                "Robin" & vbCrLf & vbCrLf & _
                                "All Right Reserved. The Software or any other materials provided in this package may not be modified in any way." & vbCrLf & _
                                "The Software may not be redistributed to anyone FOR NON COMMERCIAL OR COMMERCIAL." & vbCrLf & _
                                "No parts of The Software or other files provided in this package may be reproduced in part or in whole.  You may not remove any copyright or other proprietary notice from the software. You may not reverse engineer, decompile, or disassemble the software"
                Me.Text = "EZSMS HARDWARE SMS BROADCAST SYSTEM 2010 Ver 7.31"
                txtSerialNumber.Visible = True
                btnReg.Visible = True
                lblReg.Visible = True

        End Select

        LoadGSettings()

        stPort = GetCommPort()  'COM1/2/3/4/5

        ' This overrides the first-port selection made above: a stored "3", or " 3" after Trim,
        ' becomes "COM3".
        Me.cboPort.Text = "COM" & Trim(stPort)

        Me.txtTeldaRelSenderID.ReadOnly = True


        stServer = GetServer()

        ' Only a numeric value between "1" and "4" by string comparison is shown as "Server #"
        ' plus the value, so "2" gives "Server #2". Anything else, including non-numeric text,
        ' falls back to "Server #1".
        If IsNumeric(stServer) = True Then
            If stServer >= "1" And stServer <= "4" Then
                Me.cboServer.Text = "Server #" & GetServer()
            Else
                Me.cboServer.Text = "Server #1"
            End If

        Else
            Me.cboServer.Text = "Server #1"

        End If

        ' ShowDialog blocks until the login form closes, so Load does not finish before then.
        fmLogin.ShowDialog()

    End Sub

    Private Sub ContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactsToolStripMenuItem.Click

        ' Uses the form's default instance, so repeated clicks show the same window.
        fmContacts.Show()

    End Sub

    Private Sub btnContactList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactList.Click
        Dim frm As fmContactList
        ' A new fmContactList is built with "1" on each click, so each click opens another window.
        frm = New fmContactList("1")
        frm.Show()

    End Sub

    Private Sub btnGroupList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupList.Click

        fmGroupList.Show()

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        Try
            '======== Here is the the connection
            btnConnect.Text = "Please Wait..."
            ' Both buttons are disabled during the attempt. If Connect throws, they stay disabled
            ' until the second Try below re-enables Connect.
            btnConnect.Enabled = False
            btnDisconnect.Enabled = False

            ' The settings must be applied before Connect; if a port is already open,
            ' SetCommParameters changes nothing.
            Call SetCommParameters()

            If objSMS.Connect() Then
                btnConnect.Enabled = False
                btnDisconnect.Enabled = True
                Me.txtSMSC.Text = objSMS.SMSC
                MsgBox("Connection to modem successful", MsgBoxStyle.Information, stAppName)
            Else
                MsgBox("Connection error", MsgBoxStyle.Critical, stAppName)
                btnConnect.Enabled = True
                btnDisconnect.Enabled = False
            End If
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        '===========================

        Try
            ' This second block runs whether or not the first one succeeded. It sets the button
            ' state from IsConnected, not from Connect's return value.
            btnConnect.Text = "Connect"

            If objSMS.IsConnected Then
                ' RefreshDataModem must run before GenerateSNKey because it fills lblIMEI. If the
                ' IMEI read fails, the label keeps its "Reading..." text and the key is generated
                ' from that.
                Call RefreshDataModem()
                txtRealSN.Text = GenerateSNKey(lblIMEI.Text)
                ' A matching generated key locks the serial box and the register button; otherwise
                ' both are enabled so a key can be entered.
                If txtRealSN.Text = txtSerialNumber.Text Then
                    txtSerialNumber.ReadOnly = True
                    btnReg.Enabled = False
                    btnReg.Text = "Already Activated"
                Else
                    txtSerialNumber.ReadOnly = False
                    btnReg.Enabled = True
                End If

                btnConnect.Enabled = False
                btnDisconnect.Enabled = True

                ' ReadInboxOlder is called before the notification flags are set and before either
                ' timer starts.
                Call ReadInboxOlder()
                objSMS.NewMessageIndication = False
                objSMS.AutoDeleteNewMessage = False
                objSMS.DeliveryReport = True


                ' From here both timers poll while the link is open; only tmrReadInbox is stopped
                ' on disconnect below.
                tmrSMSBox.Enabled = True
                tmrReadInbox.Enabled = True

            Else
                btnConnect.Enabled = True
                btnDisconnect.Enabled = False

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, stAppName)
        End Try

    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click

        Dim ocmd As New OleDbCommand

        ' The pause checkbox state is saved to tbGSettings before the modem is disconnected, and
        ' even if that disconnect fails.
        If ocn.State = ConnectionState.Closed Then ocn.Open()
        ocmd.Connection = ocn

        If chkPauseOutbox.Checked = True Then
            ocmd.CommandText = "UPDATE tbGSettings SET fblPauseOutbox=TRUE"
            ocmd.ExecuteNonQuery()
        Else
            ocmd.CommandText = "UPDATE tbGSettings SET fblPauseOutbox=FALSE"
            ocmd.ExecuteNonQuery()
        End If
        ocmd.Dispose()
        ocmd = Nothing

        btnDisconnect.Text = "Please Wait..."
        btnDisconnect.Enabled = False
        btnConnect.Enabled = False

        Try
            objSMS.NewMessageIndication = False
            objSMS.AutoDeleteNewMessage = False


            ' If Disconnect throws, both buttons remain disabled as set above and tmrReadInbox is
            ' not stopped.
            objSMS.Disconnect()

            btnConnect.Enabled = True
            btnDisconnect.Enabled = False
            Me.tmrReadInbox.Enabled = False
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        Try
            ' This block always runs: it restores the caption and turns the notification and
            ' delivery-report flags off.
            btnDisconnect.Text = "Disconnect"
            objSMS.NewMessageIndication = False
            objSMS.AutoDeleteNewMessage = False
            objSMS.DeliveryReport = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Warning")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the form's serial and send settings into objSMS, but only while it is not connected
    ''' and a port is selected; otherwise it does nothing. Only GeneralException is handled here, so
    ''' other errors, such as a failed conversion, pass to the caller.
    ''' </summary>
    Sub SetCommParameters()

        Try
            If objSMS.IsConnected = False And Me.cboPort.SelectedIndex >= 0 Then
                objSMS.Port = Me.cboPort.Text
                ' The list text is converted to the enum by its number, e.g. "115200"; data bits
                ' use the same conversion.
                objSMS.BaudRate = CType(Me.cboBaudRate.Text, mCore.BaudRate)
                objSMS.DataBits = CType(Me.cboDataBits.Text, mCore.DataBits)
                objSMS.Parity = CType(Me.cboParity.SelectedIndex, mCore.Parity)
                objSMS.StopBits = CType(Me.cboStopBits.SelectedIndex + 1, mCore.StopBits)
                objSMS.FlowControl = CType(Me.cboFlowControl.SelectedIndex, mCore.FlowControl)
                objSMS.PIN = Me.txtPIN.Text
                objSMS.DisableCheckPIN = Me.chkDisableCheckPIN.Checked
                ' Seconds are scaled by 1000: "2.5" gives 2500. Val returns 0 for non-numeric
                ' text, so such input sets a zero delay, retry count or timeout.
                objSMS.SendDelay = Val(Me.txtSendDelay.Text) * 1000
                objSMS.SendRetry = Val(Me.txtSendRetry.Text)
                objSMS.Timeout = Val(Me.txtTimeout.Text) * 1000
            End If
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the modem's identity, battery, signal and network into the status labels one property
    ''' at a time. It repaints between reads so the labels fill in progressively.
    ''' </summary>
    Private Sub RefreshDataModem()

        Dim inBattery As Integer

        Dim sNetwork As String = ""
        Dim sTemp As String = ""


        ' The PIN is trimmed here but not in SetCommParameters.
        objSMS.PIN = Me.txtPIN.Text.Trim
        Me.chkDisableCheckPIN.Checked = objSMS.DisableCheckPIN
        Me.txtSendRetry.Text = objSMS.SendRetry.ToString
        Me.txtSendDelay.Text = (objSMS.SendDelay / 1000).ToString
        Me.txtTimeout.Text = (objSMS.Timeout / 1000).ToString

        Me.lblNetwork.Text = "Reading... Please wait..."
        Me.prbSignal.Value = 0

        ' The labels are disabled and given placeholder text, then DoEvents repaints them, so the
        ' placeholders show before the slower modem reads begin.
        Me.lblNetwork.Enabled = False
        Me.prbSignal.Enabled = False
        Me.lblManufacturer.Enabled = False
        Me.lblModel.Enabled = False
        Me.lblRevision.Enabled = False
        Me.lblIMEI.Enabled = False
        Me.lblIMSI.Enabled = False
        Me.lblBattery.Enabled = False
        Me.lblOwnNum.Enabled = False


        Me.lblManufacturer.Text = "Reading... Please wait..."
        Me.lblModel.Text = "Reading... Please wait..."
        Me.lblRevision.Text = "Reading... Please wait..."
        Me.lblIMEI.Text = "Reading... Please wait..."
        Me.lblIMSI.Text = "Reading... Please wait..."
        Me.lblBattery.Text = "Reading... Please wait..."
        Me.lblOwnNum.Text = "Reading... Please wait..."

        Application.DoEvents()


        ' When called after a successful connect, IsConnected is true, so this call changes no
        ' settings.
        Call SetCommParameters()

        '======== Here is the start of reading modem informations


        '-----------------
        '----manufacturer
        '-----------------
        Try
            ' Each property is read in its own Try, so a failure leaves that label's placeholder
            ' text and the later reads still run. Only GeneralException is caught; any other
            ' exception leaves the method.
            Me.lblManufacturer.Text = objSMS.Manufacturer
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try


        Me.lblManufacturer.Enabled = True
        Application.DoEvents()


        'model
        Try
            Me.lblModel.Text = objSMS.Model
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        Me.lblModel.Enabled = True
        Application.DoEvents()

        'revision
        Try
            Me.lblRevision.Text = objSMS.Revision
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        Me.lblRevision.Enabled = True
        Application.DoEvents()

        '======== Here is the IMEI and IMSI for SIM card
        'IMEI code
        Try
            Me.lblIMEI.Text = objSMS.IMEI
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        Me.lblIMEI.Enabled = True
        Application.DoEvents()

        'international mobile subscriber id (IMSI)
        Try
            Me.lblIMSI.Text = objSMS.IMSI
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        Me.lblIMSI.Enabled = True
        Application.DoEvents()

        'battery level
        Try
            inBattery = objSMS.BatteryLevel
        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        End Try

        ' If BatteryLevel throws, inBattery keeps its initial 0 and is shown as "0%". Only a
        ' negative value reads as "Unknown".
        If inBattery >= 0 Then
            Me.lblBattery.Text = inBattery.ToString + "%"
        Else
            Me.lblBattery.Text = "Unknown"

        End If

        Me.lblBattery.Enabled = True
        Application.DoEvents()


        '======== Here is the signal and Network
        'network
        Try
            ' Every exception is swallowed here. If SignalStrength is outside the progress bar's
            ' range, the assignment throws, Network is never read and the label ends up as "Read
            ' timeout".
            Me.prbSignal.Value = objSMS.SignalStrength
            Application.DoEvents()
            'and also network
            sTemp = objSMS.Network

        Catch gx As GeneralException
            MsgBox(gx.Message, MsgBoxStyle.Critical, stAppName)
        Catch ex As Exception
        End Try

        ' An empty network name, or one never read, is shown as "Read timeout".
        If sTemp = "" Then
            sTemp = "Read timeout"

        End If

        Me.lblNetwork.Text = sTemp


        Me.lblNetwork.Enabled = True
        Me.prbSignal.Enabled = True

    End Sub

    ''' <summary>
    ''' Resets the send form for a new message, clearing recipients, contents and counts and hiding
    ''' the progress bar.
    ''' </summary>
    Private Sub InitSendForm()
        Me.chkSchedule.Checked = False

        Me.chkCheckUnsub.Checked = True
        Me.chkClearScreen.Checked = True


        ' Index 0 means "Now/today" and "Immediate", unlike the "NONE" choices preset at load.
        Me.cboDay2Send.SelectedIndex = 0
        Me.cboTime2Send.SelectedIndex = 0
        Me.cboCustomSendDate.Value = Date.Today

        Me.cboRepeatingJob.SelectedIndex = 0
        Me.txtRepeatingTimes.Text = 1
        Me.cboRepeatingStartDateTime.Value = Date.Today

        Me.lstBoxFinal.Items.Clear()
        Me.lblFinalCount.Text = ""
        Me.txtToMobileNo.Text = ""
        Me.lstBox.Items.Clear()
        Me.txtContents.Text = ""
        Me.lblGrossCount.Text = ""
        Me.pBarFinaList.Value = 0
        Me.lblGrossCount.Visible = False
        Me.pBarFinaList.Visible = False
        ' Focus goes to the recipient box so the next message starts with its number.
        Me.txtToMobileNo.Focus()
    End Sub


End Class
