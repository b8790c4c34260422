Partial Class fmMainController
    Inherits System.Windows.Forms.Form

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeModemAndCreateSms()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMainController))
            Me.txtUnsubcode.Size = New System.Drawing.Size(53, 20)
            Me.txtUnsubcode.TabIndex = 17
            '
            'Label31
            '
            Me.Label31.AutoSize = True
            Me.Label31.Location = New System.Drawing.Point(178, 24)
            Me.Label31.Name = "Label31"
            Me.Label31.Size = New System.Drawing.Size(65, 13)
            Me.Label31.TabIndex = 19
            Me.Label31.Text = "Unsub code"
            '
            'txtAutoResponseText
            '
            Me.txtAutoResponseText.Enabled = False
            Me.txtAutoResponseText.Location = New System.Drawing.Point(388, 65)
            Me.txtAutoResponseText.Name = "txtAutoResponseText"
            Me.txtAutoResponseText.Size = New System.Drawing.Size(349, 20)
            Me.txtAutoResponseText.TabIndex = 22
            '
            'chkAutoResponse
            '
            Me.chkAutoResponse.AutoSize = True
            Me.chkAutoResponse.Location = New System.Drawing.Point(6, 66)
            Me.chkAutoResponse.Name = "chkAutoResponse"
            Me.chkAutoResponse.Size = New System.Drawing.Size(193, 17)
            Me.chkAutoResponse.TabIndex = 21
            Me.chkAutoResponse.Text = "Activate Universal Auto Reply SMS"
            Me.chkAutoResponse.UseVisualStyleBackColor = True
            '
            'txtPrefixNumber
            '
            Me.txtPrefixNumber.Location = New System.Drawing.Point(110, 19)
            Me.txtPrefixNumber.Name = "txtPrefixNumber"
            Me.txtPrefixNumber.Size = New System.Drawing.Size(59, 20)
            Me.txtPrefixNumber.TabIndex = 16
            '
            'Label24
            '
            Me.Label24.AutoSize = True
            Me.Label24.Location = New System.Drawing.Point(3, 24)
            Me.Label24.Name = "Label24"
            Me.Label24.Size = New System.Drawing.Size(99, 13)
            Me.Label24.TabIndex = 0
            Me.Label24.Text = "Local prefix number"
            '
            'btnExit
            '
            Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnExit.ImageIndex = 5
            Me.btnExit.ImageList = Me.ImageList32x32
            Me.btnExit.Location = New System.Drawing.Point(641, 396)
            Me.btnExit.Name = "btnExit"
            Me.btnExit.Size = New System.Drawing.Size(113, 109)
            Me.btnExit.TabIndex = 14
            Me.btnExit.Text = "Exit / Close"
            Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnExit.UseVisualStyleBackColor = True
            '
            'btnSave
            '
            Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnSave.ImageIndex = 4
            Me.btnSave.ImageList = Me.ImageList32x32
            Me.btnSave.Location = New System.Drawing.Point(439, 396)
            Me.btnSave.Name = "btnSave"
            Me.btnSave.Size = New System.Drawing.Size(98, 53)
            Me.btnSave.TabIndex = 10
            Me.btnSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Config"
            Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnSave.UseVisualStyleBackColor = True
            '
            'btnDisconnect
            '
            Me.btnDisconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnDisconnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnDisconnect.ImageIndex = 1
            Me.btnDisconnect.ImageList = Me.ImageList32x32
            Me.btnDisconnect.Location = New System.Drawing.Point(331, 396)
            Me.btnDisconnect.Name = "btnDisconnect"
            Me.btnDisconnect.Size = New System.Drawing.Size(105, 53)
            Me.btnDisconnect.TabIndex = 9
            Me.btnDisconnect.Text = "Disconnect" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modem"
            Me.btnDisconnect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnDisconnect.UseVisualStyleBackColor = True
            '
            'btnConnect
            '
            Me.btnConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.btnConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.btnConnect.ImageIndex = 2
            Me.btnConnect.ImageList = Me.ImageList32x32
            Me.btnConnect.Location = New System.Drawing.Point(224, 396)
            Me.btnConnect.Name = "btnConnect"
            Me.btnConnect.Size = New System.Drawing.Size(105, 53)
            Me.btnConnect.TabIndex = 8
            Me.btnConnect.Text = "Connect" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modem"
            Me.btnConnect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnConnect.UseVisualStyleBackColor = True
            '
            'GroupBox13
            '
            Me.GroupBox13.Controls.Add(Me.lblIMSI)
            Me.GroupBox13.Controls.Add(Me.Label59)
            Me.GroupBox13.Controls.Add(Me.lblOwnNum)
            Me.GroupBox13.Controls.Add(Me.lblBattery)
            Me.GroupBox13.Controls.Add(Me.lblIMEI)
            Me.GroupBox13.Controls.Add(Me.lblRevision)
            Me.GroupBox13.Controls.Add(Me.lblModel)
            Me.GroupBox13.Controls.Add(Me.lblManufacturer)
            Me.GroupBox13.Controls.Add(Me.Label52)
            Me.GroupBox13.Controls.Add(Me.Label51)
            Me.GroupBox13.Controls.Add(Me.Label50)
            Me.GroupBox13.Controls.Add(Me.Label49)
            Me.GroupBox13.Controls.Add(Me.Label48)
            Me.GroupBox13.Controls.Add(Me.Label47)
            Me.GroupBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox13.Location = New System.Drawing.Point(510, 28)
            Me.GroupBox13.Name = "GroupBox13"
            Me.GroupBox13.Size = New System.Drawing.Size(244, 250)
            Me.GroupBox13.TabIndex = 5
            Me.GroupBox13.TabStop = False
            Me.GroupBox13.Text = "Modem Information"
            '
            'lblIMSI
            '
            Me.lblIMSI.ForeColor = System.Drawing.Color.Red
            Me.lblIMSI.Location = New System.Drawing.Point(23, 189)
            Me.lblIMSI.Name = "lblIMSI"
            Me.lblIMSI.Size = New System.Drawing.Size(200, 13)
            Me.lblIMSI.TabIndex = 14
            Me.lblIMSI.Text = "???"
            '
            'Label59
            '
            Me.Label59.AutoSize = True
            Me.Label59.Location = New System.Drawing.Point(23, 170)
            Me.Label59.Name = "Label59"
            Me.Label59.Size = New System.Drawing.Size(32, 13)
            Me.Label59.TabIndex = 13
            Me.Label59.Text = "IMSI:"
            '
            'lblOwnNum
            '
            Me.lblOwnNum.ForeColor = System.Drawing.Color.Red
            Me.lblOwnNum.Location = New System.Drawing.Point(23, 223)
            Me.lblOwnNum.Name = "lblOwnNum"
            Me.lblOwnNum.Size = New System.Drawing.Size(210, 13)
            Me.lblOwnNum.TabIndex = 11
            Me.lblOwnNum.Text = "???"
            Me.lblOwnNum.Visible = False
            '
            'lblBattery
            '
            Me.lblBattery.ForeColor = System.Drawing.Color.Red
            Me.lblBattery.Location = New System.Drawing.Point(96, 69)
            Me.lblBattery.Name = "lblBattery"
            Me.lblBattery.Size = New System.Drawing.Size(110, 15)
            Me.lblBattery.TabIndex = 10
            Me.lblBattery.Text = "???"
            Me.lblBattery.Visible = False
            '
            'lblIMEI
            '
            Me.lblIMEI.ForeColor = System.Drawing.Color.Red
            Me.lblIMEI.Location = New System.Drawing.Point(23, 150)
            Me.lblIMEI.Name = "lblIMEI"
            Me.lblIMEI.Size = New System.Drawing.Size(200, 13)
            Me.lblIMEI.TabIndex = 9
            Me.lblIMEI.Text = "???"
            '
            'lblRevision
            '
            Me.lblRevision.ForeColor = System.Drawing.Color.Red
            Me.lblRevision.Location = New System.Drawing.Point(23, 110)
            Me.lblRevision.Name = "lblRevision"
            Me.lblRevision.Size = New System.Drawing.Size(200, 13)
            Me.lblRevision.TabIndex = 8
            Me.lblRevision.Text = "???"
            '
            'lblModel
            '
            Me.lblModel.ForeColor = System.Drawing.Color.Red
            Me.lblModel.Location = New System.Drawing.Point(23, 71)
            Me.lblModel.Name = "lblModel"
            Me.lblModel.Size = New System.Drawing.Size(200, 13)
            Me.lblModel.TabIndex = 7
            Me.lblModel.Text = "???"
            '
            'lblManufacturer
            '
            Me.lblManufacturer.ForeColor = System.Drawing.Color.Red
            Me.lblManufacturer.Location = New System.Drawing.Point(23, 36)
            Me.lblManufacturer.Name = "lblManufacturer"
            Me.lblManufacturer.Size = New System.Drawing.Size(200, 13)
            Me.lblManufacturer.TabIndex = 6
            Me.lblManufacturer.Text = "???"
            '
            'Label52
            '
            Me.Label52.AutoSize = True
            Me.Label52.Location = New System.Drawing.Point(22, 207)
            Me.Label52.Name = "Label52"
            Me.Label52.Size = New System.Drawing.Size(72, 13)
            Me.Label52.TabIndex = 5
            Me.Label52.Text = "Own Number:"
            Me.Label52.Visible = False
            '
            'Label51
            '
            Me.Label51.AutoSize = True
            Me.Label51.Location = New System.Drawing.Point(95, 52)
            Me.Label51.Name = "Label51"
            Me.Label51.Size = New System.Drawing.Size(72, 13)
            Me.Label51.TabIndex = 4
            Me.Label51.Text = "Battery Level:"
            Me.Label51.Visible = False
            '
            'Label50
            '
            Me.Label50.AutoSize = True
            Me.Label50.Location = New System.Drawing.Point(23, 132)
            Me.Label50.Name = "Label50"
            Me.Label50.Size = New System.Drawing.Size(32, 13)
            Me.Label50.TabIndex = 3
            Me.Label50.Text = "IMEI:"
            '
            'Label49
            '
            Me.Label49.AutoSize = True
            Me.Label49.Location = New System.Drawing.Point(22, 91)
            Me.Label49.Name = "Label49"
            Me.Label49.Size = New System.Drawing.Size(96, 13)
            Me.Label49.TabIndex = 2
            Me.Label49.Text = "Firmware Revision:"
            '
            'Label48
            '
            Me.Label48.AutoSize = True
            Me.Label48.Location = New System.Drawing.Point(23, 52)
            Me.Label48.Name = "Label48"
            Me.Label48.Size = New System.Drawing.Size(39, 13)
            Me.Label48.TabIndex = 1
            Me.Label48.Text = "Model:"
            '
            'Label47
            '
            Me.Label47.AutoSize = True
            Me.Label47.Location = New System.Drawing.Point(22, 20)
            Me.Label47.Name = "Label47"
            Me.Label47.Size = New System.Drawing.Size(73, 13)
            Me.Label47.TabIndex = 0
            Me.Label47.Text = "Manufacturer:"
            '
            'GroupBox12
            '
            Me.GroupBox12.Controls.Add(Me.lblNetwork)
            Me.GroupBox12.Controls.Add(Me.Label45)
            Me.GroupBox12.Controls.Add(Me.prbSignal)
            Me.GroupBox12.Controls.Add(Me.Label44)
            Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox12.Location = New System.Drawing.Point(10, 209)
            Me.GroupBox12.Name = "GroupBox12"
            Me.GroupBox12.Size = New System.Drawing.Size(351, 69)
            Me.GroupBox12.TabIndex = 4
            Me.GroupBox12.TabStop = False
            Me.GroupBox12.Text = "Network Information"
            '
            'lblNetwork
            '
            Me.lblNetwork.Location = New System.Drawing.Point(92, 47)
            Me.lblNetwork.Name = "lblNetwork"
            Me.lblNetwork.Size = New System.Drawing.Size(250, 13)
            Me.lblNetwork.TabIndex = 3
            Me.lblNetwork.Text = "???"
            '
            'Label45
            '
            Me.Label45.AutoSize = True
            Me.Label45.Location = New System.Drawing.Point(36, 47)
            Me.Label45.Name = "Label45"
            Me.Label45.Size = New System.Drawing.Size(50, 13)
            Me.Label45.TabIndex = 2
            Me.Label45.Text = "Network:"
            '
            'prbSignal
            '
            Me.prbSignal.Location = New System.Drawing.Point(92, 24)
            Me.prbSignal.Name = "prbSignal"
            Me.prbSignal.Size = New System.Drawing.Size(250, 13)
            Me.prbSignal.TabIndex = 1
            '
            'Label44
            '
            Me.Label44.AutoSize = True
            Me.Label44.Location = New System.Drawing.Point(4, 24)
            Me.Label44.Name = "Label44"
            Me.Label44.Size = New System.Drawing.Size(82, 13)
            Me.Label44.TabIndex = 0
            Me.Label44.Text = "Signal Strength:"
            '
            'grpOtherSettings
            '
            Me.grpOtherSettings.Controls.Add(Me.btnSet)
            Me.grpOtherSettings.Controls.Add(Me.chkDisableCheckPIN)
            Me.grpOtherSettings.Controls.Add(Me.chkIncomingCall)
            Me.grpOtherSettings.Controls.Add(Me.Label23)
            Me.grpOtherSettings.Controls.Add(Me.Label22)
            Me.grpOtherSettings.Controls.Add(Me.txtTimeout)
            Me.grpOtherSettings.Controls.Add(Me.txtSendRetry)
            Me.grpOtherSettings.Controls.Add(Me.txtSendDelay)
            Me.grpOtherSettings.Controls.Add(Me.txtSMSC)
            Me.grpOtherSettings.Controls.Add(Me.txtPIN)
            Me.grpOtherSettings.Controls.Add(Me.Label11)
            Me.grpOtherSettings.Controls.Add(Me.Label10)
            Me.grpOtherSettings.Controls.Add(Me.Label9)
            Me.grpOtherSettings.Controls.Add(Me.Label8)
            Me.grpOtherSettings.Controls.Add(Me.Label7)
            Me.grpOtherSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.grpOtherSettings.Location = New System.Drawing.Point(261, 28)
            Me.grpOtherSettings.Name = "grpOtherSettings"
            Me.grpOtherSettings.Size = New System.Drawing.Size(243, 177)
            Me.grpOtherSettings.TabIndex = 3
            Me.grpOtherSettings.TabStop = False
            Me.grpOtherSettings.Text = "Other Settings"
            '
            'btnSet
            '
            Me.btnSet.Location = New System.Drawing.Point(180, 61)
            Me.btnSet.Name = "btnSet"
            Me.btnSet.Size = New System.Drawing.Size(57, 23)
            Me.btnSet.TabIndex = 7
            Me.btnSet.Text = "Set now"
            Me.btnSet.UseVisualStyleBackColor = True
            '
            'chkDisableCheckPIN
            '
            Me.chkDisableCheckPIN.AutoSize = True
            Me.chkDisableCheckPIN.Location = New System.Drawing.Point(82, 44)
            Me.chkDisableCheckPIN.Name = "chkDisableCheckPIN"
            Me.chkDisableCheckPIN.Size = New System.Drawing.Size(146, 17)
            Me.chkDisableCheckPIN.TabIndex = 15
            Me.chkDisableCheckPIN.Text = "Disable PIN status check"
            Me.chkDisableCheckPIN.UseVisualStyleBackColor = True
            '
            'chkIncomingCall
            '
            Me.chkIncomingCall.AutoSize = True
            Me.chkIncomingCall.Location = New System.Drawing.Point(31, 156)
            Me.chkIncomingCall.Name = "chkIncomingCall"
            Me.chkIncomingCall.Size = New System.Drawing.Size(178, 17)
            Me.chkIncomingCall.TabIndex = 11
            Me.chkIncomingCall.Text = "Display incoming call information"
            Me.chkIncomingCall.UseVisualStyleBackColor = True
            Me.chkIncomingCall.Visible = False
            '
            'Label23
            '
            Me.Label23.AutoSize = True
            Me.Label23.Location = New System.Drawing.Point(130, 137)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(49, 13)
            Me.Label23.TabIndex = 13
            Me.Label23.Text = "Seconds"
            '
            'Label22
            '
            Me.Label22.AutoSize = True
            Me.Label22.Location = New System.Drawing.Point(130, 87)
            Me.Label22.Name = "Label22"
            Me.Label22.Size = New System.Drawing.Size(49, 13)
            Me.Label22.TabIndex = 12
            Me.Label22.Text = "Seconds"
            '
            'txtTimeout
            '
            Me.txtTimeout.Location = New System.Drawing.Point(82, 130)
            Me.txtTimeout.Name = "txtTimeout"
            Me.txtTimeout.Size = New System.Drawing.Size(42, 20)
            Me.txtTimeout.TabIndex = 10
            '
            'txtSendRetry
            '
            Me.txtSendRetry.Location = New System.Drawing.Point(82, 107)
            Me.txtSendRetry.Name = "txtSendRetry"
            Me.txtSendRetry.Size = New System.Drawing.Size(42, 20)
            Me.txtSendRetry.TabIndex = 9
            '
            'txtSendDelay
            '
            Me.txtSendDelay.Location = New System.Drawing.Point(82, 84)
            Me.txtSendDelay.Name = "txtSendDelay"
            Me.txtSendDelay.Size = New System.Drawing.Size(42, 20)
            Me.txtSendDelay.TabIndex = 8
            '
            'txtSMSC
            '
            Me.txtSMSC.Location = New System.Drawing.Point(82, 61)
            Me.txtSMSC.Name = "txtSMSC"
            Me.txtSMSC.Size = New System.Drawing.Size(97, 20)
            Me.txtSMSC.TabIndex = 6
            '
            'txtPIN
            '
            Me.txtPIN.Location = New System.Drawing.Point(82, 22)
            Me.txtPIN.Name = "txtPIN"
            Me.txtPIN.Size = New System.Drawing.Size(59, 20)
            Me.txtPIN.TabIndex = 5
            '
            'Label11
            '
            Me.Label11.AutoSize = True
            Me.Label11.Location = New System.Drawing.Point(28, 137)
            Me.Label11.Name = "Label11"
            Me.Label11.Size = New System.Drawing.Size(48, 13)
            Me.Label11.TabIndex = 4
            Me.Label11.Text = "Timeout:"
            '
            'Label10
            '
            Me.Label10.AutoSize = True
            Me.Label10.Location = New System.Drawing.Point(10, 110)
            Me.Label10.Name = "Label10"
            Me.Label10.Size = New System.Drawing.Size(63, 13)
            Me.Label10.TabIndex = 3
            Me.Label10.Text = "Send Retry:"
            '
            'Label9
            '
            Me.Label9.AutoSize = True
            Me.Label9.Location = New System.Drawing.Point(8, 87)
            Me.Label9.Name = "Label9"
            Me.Label9.Size = New System.Drawing.Size(65, 13)
            Me.Label9.TabIndex = 2
            Me.Label9.Text = "Send Delay:"
            '
            'Label8
            '
            Me.Label8.AutoSize = True
            Me.Label8.Location = New System.Drawing.Point(39, 64)
            Me.Label8.Name = "Label8"
            Me.Label8.Size = New System.Drawing.Size(40, 13)
            Me.Label8.TabIndex = 1
            Me.Label8.Text = "SMSC:"
            '
            'Label7
            '
            Me.Label7.AutoSize = True
            Me.Label7.Location = New System.Drawing.Point(52, 25)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(28, 13)
            Me.Label7.TabIndex = 0
            Me.Label7.Text = "PIN:"
            '
            'grpPortSettings
            '
            Me.grpPortSettings.Controls.Add(Me.cboFlowControl)
            Me.grpPortSettings.Controls.Add(Me.cboStopBits)
            Me.grpPortSettings.Controls.Add(Me.cboParity)
            Me.grpPortSettings.Controls.Add(Me.cboDataBits)
            Me.grpPortSettings.Controls.Add(Me.cboBaudRate)
            Me.grpPortSettings.Controls.Add(Me.cboPort)
            Me.grpPortSettings.Controls.Add(Me.Label6)
            Me.grpPortSettings.Controls.Add(Me.Label5)
            Me.grpPortSettings.Controls.Add(Me.Label4)
            Me.grpPortSettings.Controls.Add(Me.Label12)
            Me.grpPortSettings.Controls.Add(Me.Label13)
            Me.grpPortSettings.Controls.Add(Me.Label14)
            Me.grpPortSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.grpPortSettings.Location = New System.Drawing.Point(10, 28)
            Me.grpPortSettings.Name = "grpPortSettings"
            Me.grpPortSettings.Size = New System.Drawing.Size(245, 177)
            Me.grpPortSettings.TabIndex = 2
            Me.grpPortSettings.TabStop = False
            Me.grpPortSettings.Text = "Serial Port Settings"
            '
            'cboFlowControl
            '
            Me.cboFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboFlowControl.FormattingEnabled = True
            Me.cboFlowControl.Location = New System.Drawing.Point(77, 149)
            Me.cboFlowControl.Name = "cboFlowControl"
            Me.cboFlowControl.Size = New System.Drawing.Size(121, 21)
            Me.cboFlowControl.TabIndex = 11
            '
            'cboStopBits
            '
            Me.cboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboStopBits.FormattingEnabled = True
            Me.cboStopBits.Location = New System.Drawing.Point(77, 124)
            Me.cboStopBits.Name = "cboStopBits"
            Me.cboStopBits.Size = New System.Drawing.Size(121, 21)
            Me.cboStopBits.TabIndex = 10
            '
            'cboParity
            '
            Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboParity.FormattingEnabled = True
            Me.cboParity.Location = New System.Drawing.Point(77, 99)
            Me.cboParity.Name = "cboParity"
            Me.cboParity.Size = New System.Drawing.Size(121, 21)
            Me.cboParity.TabIndex = 9
            '
            'cboDataBits
            '
            Me.cboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboDataBits.FormattingEnabled = True
            Me.cboDataBits.Location = New System.Drawing.Point(77, 74)
            Me.cboDataBits.Name = "cboDataBits"
            Me.cboDataBits.Size = New System.Drawing.Size(121, 21)
            Me.cboDataBits.TabIndex = 8
            '
            'cboBaudRate
            '
            Me.cboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboBaudRate.FormattingEnabled = True
            Me.cboBaudRate.Location = New System.Drawing.Point(77, 49)
            Me.cboBaudRate.Name = "cboBaudRate"
            Me.cboBaudRate.Size = New System.Drawing.Size(121, 21)
            Me.cboBaudRate.TabIndex = 7
            '
            'cboPort
            '
            Me.cboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboPort.FormattingEnabled = True
            Me.cboPort.Location = New System.Drawing.Point(77, 24)
            Me.cboPort.MaxDropDownItems = 16
            Me.cboPort.Name = "cboPort"
            Me.cboPort.Size = New System.Drawing.Size(121, 21)
            Me.cboPort.TabIndex = 6
            '
            'Label6
            '
            Me.Label6.AutoSize = True
            Me.Label6.Location = New System.Drawing.Point(3, 152)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(68, 13)
            Me.Label6.TabIndex = 5
            Me.Label6.Text = "Flow Control:"
            '
            'Label5
            '
            Me.Label5.AutoSize = True
            Me.Label5.Location = New System.Drawing.Point(22, 127)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(52, 13)
            Me.Label5.TabIndex = 4
            Me.Label5.Text = "Stop Bits:"
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Location = New System.Drawing.Point(41, 102)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(36, 13)
            Me.Label4.TabIndex = 3
            Me.Label4.Text = "Parity:"
            '
            'Label12
            '
            Me.Label12.AutoSize = True
            Me.Label12.Location = New System.Drawing.Point(21, 78)
            Me.Label12.Name = "Label12"
            Me.Label12.Size = New System.Drawing.Size(53, 13)
            Me.Label12.TabIndex = 2
            Me.Label12.Text = "Data Bits:"
            '
            'Label13
            '
            Me.Label13.AutoSize = True
            Me.Label13.Location = New System.Drawing.Point(13, 52)
            Me.Label13.Name = "Label13"
            Me.Label13.Size = New System.Drawing.Size(61, 13)
            Me.Label13.TabIndex = 1
            Me.Label13.Text = "Baud Rate:"
            '
            'Label14
            '
            Me.Label14.AutoSize = True
            Me.Label14.Location = New System.Drawing.Point(50, 29)
            Me.Label14.Name = "Label14"
            Me.Label14.Size = New System.Drawing.Size(29, 13)
            Me.Label14.TabIndex = 0
            Me.Label14.Text = "Port:"
            '
            'MenuStrip1
            '
            Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupsAndContactsToolStripMenuItem, Me.VariablesAndAutoreplyToolStripMenuItem})
            Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
            Me.MenuStrip1.Name = "MenuStrip1"
            Me.MenuStrip1.Size = New System.Drawing.Size(760, 24)
            Me.MenuStrip1.TabIndex = 0
            Me.MenuStrip1.Text = "MenuStrip1"
            '
            'GroupsAndContactsToolStripMenuItem
            '
            Me.GroupsAndContactsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupsToolStripMenuItem, Me.ContactsToolStripMenuItem, Me.UnsubscribedContactsToolStripMenuItem})
            Me.GroupsAndContactsToolStripMenuItem.Name = "GroupsAndContactsToolStripMenuItem"
            Me.GroupsAndContactsToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
            Me.GroupsAndContactsToolStripMenuItem.Text = "Groups and Contacts"
            '
            'GroupsToolStripMenuItem
            '
            Me.GroupsToolStripMenuItem.Name = "GroupsToolStripMenuItem"
            Me.GroupsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
            Me.GroupsToolStripMenuItem.Text = "Groups"
            '
            'ContactsToolStripMenuItem
            '
            Me.ContactsToolStripMenuItem.Name = "ContactsToolStripMenuItem"
            Me.ContactsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
            Me.ContactsToolStripMenuItem.Text = "Contacts"
            '
            'UnsubscribedContactsToolStripMenuItem
            '
            Me.UnsubscribedContactsToolStripMenuItem.Name = "UnsubscribedContactsToolStripMenuItem"
            Me.UnsubscribedContactsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
            Me.UnsubscribedContactsToolStripMenuItem.Text = "Unsubscribed Contacts"
            '
            'VariablesAndAutoreplyToolStripMenuItem
            '
            Me.VariablesAndAutoreplyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralAutoreplyToolStripMenuItem, Me.SMSTemplateToolStripMenuItem, Me.AutoRegistrationCodeToolStripMenuItem})
            Me.VariablesAndAutoreplyToolStripMenuItem.Name = "VariablesAndAutoreplyToolStripMenuItem"
            Me.VariablesAndAutoreplyToolStripMenuItem.Size = New System.Drawing.Size(144, 20)
            Me.VariablesAndAutoreplyToolStripMenuItem.Text = "Variables and Autoreply"
            '
            'GeneralAutoreplyToolStripMenuItem
            '
            Me.GeneralAutoreplyToolStripMenuItem.Name = "GeneralAutoreplyToolStripMenuItem"
            Me.GeneralAutoreplyToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
            Me.GeneralAutoreplyToolStripMenuItem.Text = "Specific Autoreply"
            '
            'SMSTemplateToolStripMenuItem
            '
            Me.SMSTemplateToolStripMenuItem.Name = "SMSTemplateToolStripMenuItem"
            Me.SMSTemplateToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
            Me.SMSTemplateToolStripMenuItem.Text = "SMS Template"
            '
            'AutoRegistrationCodeToolStripMenuItem
            '
            Me.AutoRegistrationCodeToolStripMenuItem.Name = "AutoRegistrationCodeToolStripMenuItem"
            Me.AutoRegistrationCodeToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
            Me.AutoRegistrationCodeToolStripMenuItem.Text = "Auto Registration Code"
            '
            'tabSMSbox
            '
            Me.tabSMSbox.Controls.Add(Me.txtSMSContent)
            Me.tabSMSbox.Controls.Add(Me.TabControl2)
            Me.tabSMSbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.tabSMSbox.ImageIndex = 1
            Me.tabSMSbox.Location = New System.Drawing.Point(4, 58)
            Me.tabSMSbox.Name = "tabSMSbox"
            Me.tabSMSbox.Size = New System.Drawing.Size(766, 572)
            Me.tabSMSbox.TabIndex = 2
            Me.tabSMSbox.Text = "SMS Box"
            Me.tabSMSbox.UseVisualStyleBackColor = True
            '
            'txtSMSContent
            '
            Me.txtSMSContent.ContextMenuStrip = Me.menuCopyPaste
            Me.txtSMSContent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtSMSContent.Location = New System.Drawing.Point(2, 519)
            Me.txtSMSContent.Name = "txtSMSContent"
            Me.txtSMSContent.Size = New System.Drawing.Size(756, 50)
            Me.txtSMSContent.TabIndex = 2
            Me.txtSMSContent.Text = ""
            Me.txtSMSContent.Visible = False
            '
            'menuCopyPaste
            '
            Me.menuCopyPaste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuCopy, Me.menuPaste, Me.menuCut})
            Me.menuCopyPaste.Name = "menuCopyPaste"
            Me.menuCopyPaste.Size = New System.Drawing.Size(161, 70)
            '
            'menuCopy
            '
            Me.menuCopy.Name = "menuCopy"
            Me.menuCopy.Size = New System.Drawing.Size(160, 22)
            Me.menuCopy.Text = "Copy ( Ctrl + C )"
            '
            'menuPaste
            '
            Me.menuPaste.Name = "menuPaste"
            Me.menuPaste.Size = New System.Drawing.Size(160, 22)
            Me.menuPaste.Text = "Paste ( Ctrl + V )"
            '
            'menuCut
            '
            Me.menuCut.Name = "menuCut"
            Me.menuCut.Size = New System.Drawing.Size(160, 22)
            Me.menuCut.Text = "Cut ( Ctrl + X )"
            '
            'TabControl2
            '
            Me.TabControl2.Controls.Add(Me.TabPage1)
            Me.TabControl2.Controls.Add(Me.TabPage2)
            Me.TabControl2.Controls.Add(Me.TabPage3)
            Me.TabControl2.Controls.Add(Me.TabPage4)
            Me.TabControl2.Controls.Add(Me.TabPage5)
            Me.TabControl2.Controls.Add(Me.TabPage6)
            Me.TabControl2.Controls.Add(Me.TabPage9)
            Me.TabControl2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TabControl2.Location = New System.Drawing.Point(3, 3)
            Me.TabControl2.Name = "TabControl2"
            Me.TabControl2.SelectedIndex = 0
            Me.TabControl2.Size = New System.Drawing.Size(767, 500)
            Me.TabControl2.TabIndex = 0
            '
            'TabPage1
            '
            Me.TabPage1.Controls.Add(Me.btnExportFinalList)
            Me.TabPage1.Controls.Add(Me.cboEncoding)
            Me.TabPage1.Controls.Add(Me.lblGrossCount)
            Me.TabPage1.Controls.Add(Me.pBarFinaList)
            Me.TabPage1.Controls.Add(Me.chkCheckUnsub)
            Me.TabPage1.Controls.Add(Me.Label16)
            Me.TabPage1.Controls.Add(Me.lblFinalCount)
            Me.TabPage1.Controls.Add(Me.oBar)
            Me.TabPage1.Controls.Add(Me.chkAlert)
            Me.TabPage1.Controls.Add(Me.cboContactVar)
            Me.TabPage1.Controls.Add(Me.Label30)
            Me.TabPage1.Controls.Add(Me.chkClearScreen)
            Me.TabPage1.Controls.Add(Me.cboSMStemplate)
            Me.TabPage1.Controls.Add(Me.Label29)
            Me.TabPage1.Controls.Add(Me.Label19)
            Me.TabPage1.Controls.Add(Me.btnClearFinal)
            Me.TabPage1.Controls.Add(Me.btnToFinal)
            Me.TabPage1.Controls.Add(Me.lstBoxFinal)
            Me.TabPage1.Controls.Add(Me.btnClearGroup)
            Me.TabPage1.Controls.Add(Me.btnClearMobileNo)
            Me.TabPage1.Controls.Add(Me.groupboxRepeatingJob)
            Me.TabPage1.Controls.Add(Me.groupboxDateTime)
            Me.TabPage1.Controls.Add(Me.chkSchedule)
            Me.TabPage1.Controls.Add(Me.lblTextInfo)
            Me.TabPage1.Controls.Add(Me.lstBox)
            Me.TabPage1.Controls.Add(Me.btnSend)
            Me.TabPage1.Controls.Add(Me.btnGroupList)
            Me.TabPage1.Controls.Add(Me.txtContents)
            Me.TabPage1.Controls.Add(Me.Label3)
            Me.TabPage1.Controls.Add(Me.btnContactList)
            Me.TabPage1.Controls.Add(Me.Label2)
            Me.TabPage1.Controls.Add(Me.txtToMobileNo)
            Me.TabPage1.Controls.Add(Me.Label1)
            Me.TabPage1.Location = New System.Drawing.Point(4, 29)
            Me.TabPage1.Name = "TabPage1"
            Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
            Me.TabPage1.Size = New System.Drawing.Size(759, 467)
            Me.TabPage1.TabIndex = 0
            Me.TabPage1.Text = "Create SMS"
            Me.TabPage1.UseVisualStyleBackColor = True
            '
            'btnExportFinalList
            '
            Me.btnExportFinalList.Location = New System.Drawing.Point(606, 418)
            Me.btnExportFinalList.Name = "btnExportFinalList"
            Me.btnExportFinalList.Size = New System.Drawing.Size(130, 27)
            Me.btnExportFinalList.TabIndex = 57
            Me.btnExportFinalList.Text = "Export Final List"
            Me.btnExportFinalList.UseVisualStyleBackColor = True
            '
            'cboEncoding
            '
            Me.cboEncoding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboEncoding.Enabled = False
            Me.cboEncoding.FormattingEnabled = True
            Me.cboEncoding.Location = New System.Drawing.Point(389, 95)
            Me.cboEncoding.Name = "cboEncoding"
            Me.cboEncoding.Size = New System.Drawing.Size(271, 28)
            Me.cboEncoding.TabIndex = 56
            '
            'lblGrossCount
            '
            Me.lblGrossCount.AutoSize = True
            Me.lblGrossCount.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblGrossCount.ForeColor = System.Drawing.Color.Red
            Me.lblGrossCount.Location = New System.Drawing.Point(289, 256)
            Me.lblGrossCount.Name = "lblGrossCount"
            Me.lblGrossCount.Size = New System.Drawing.Size(38, 16)
            Me.lblGrossCount.TabIndex = 55
            Me.lblGrossCount.Text = "...rows"
            '
            'pBarFinaList
            '
            Me.pBarFinaList.Location = New System.Drawing.Point(511, 146)
            Me.pBarFinaList.Name = "pBarFinaList"
            Me.pBarFinaList.Size = New System.Drawing.Size(225, 20)
            Me.pBarFinaList.TabIndex = 54
            '
            'chkCheckUnsub
            '
            Me.chkCheckUnsub.AutoSize = True
            Me.chkCheckUnsub.Location = New System.Drawing.Point(511, 126)
            Me.chkCheckUnsub.Name = "chkCheckUnsub"
            Me.chkCheckUnsub.Size = New System.Drawing.Size(191, 24)
            Me.chkCheckUnsub.TabIndex = 53
            Me.chkCheckUnsub.Text = "Check againts UNSUB LIST"
            Me.chkCheckUnsub.UseVisualStyleBackColor = True
            '
            'Label16
            '
            Me.Label16.AutoSize = True
            Me.Label16.Location = New System.Drawing.Point(313, 98)
            Me.Label16.Name = "Label16"
            Me.Label16.Size = New System.Drawing.Size(70, 20)
            Me.Label16.TabIndex = 6
            Me.Label16.Text = "Encoding:"
            '
            'lblFinalCount
            '
            Me.lblFinalCount.AutoSize = True
            Me.lblFinalCount.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblFinalCount.ForeColor = System.Drawing.Color.Red
            Me.lblFinalCount.Location = New System.Drawing.Point(507, 251)
            Me.lblFinalCount.Name = "lblFinalCount"
            Me.lblFinalCount.Size = New System.Drawing.Size(38, 16)
            Me.lblFinalCount.TabIndex = 52
            Me.lblFinalCount.Text = "...rows"
            '
            'oBar
            '
            Me.oBar.Location = New System.Drawing.Point(134, 433)
            Me.oBar.Name = "oBar"
            Me.oBar.Size = New System.Drawing.Size(386, 13)
            Me.oBar.TabIndex = 27
            '
            'chkAlert
            '
            Me.chkAlert.AutoSize = True
            Me.chkAlert.Location = New System.Drawing.Point(134, 93)
            Me.chkAlert.Name = "chkAlert"
            Me.chkAlert.Size = New System.Drawing.Size(115, 24)
            Me.chkAlert.TabIndex = 12
            Me.chkAlert.Text = "Alert Message"
            Me.chkAlert.UseVisualStyleBackColor = True
            '
            'cboContactVar
            '
            Me.cboContactVar.FormattingEnabled = True
            Me.cboContactVar.Location = New System.Drawing.Point(467, 283)
            Me.cboContactVar.Name = "cboContactVar"
            Me.cboContactVar.Size = New System.Drawing.Size(132, 28)
            Me.cboContactVar.TabIndex = 6
            '
            'Label30
            '
            Me.Label30.AutoSize = True
            Me.Label30.Location = New System.Drawing.Point(345, 284)
            Me.Label30.Name = "Label30"
            Me.Label30.Size = New System.Drawing.Size(116, 20)
            Me.Label30.TabIndex = 26
            Me.Label30.Text = "Contact's Variable"
            '
            'chkClearScreen
            '
            Me.chkClearScreen.AutoSize = True
            Me.chkClearScreen.Location = New System.Drawing.Point(434, 395)
            Me.chkClearScreen.Name = "chkClearScreen"
            Me.chkClearScreen.Size = New System.Drawing.Size(167, 24)
            Me.chkClearScreen.TabIndex = 24
            Me.chkClearScreen.Text = "Clear screen after send"
            Me.chkClearScreen.UseVisualStyleBackColor = True
            '
            'cboSMStemplate
            '
            Me.cboSMStemplate.FormattingEnabled = True
            Me.cboSMStemplate.Location = New System.Drawing.Point(134, 281)
            Me.cboSMStemplate.Name = "cboSMStemplate"
            Me.cboSMStemplate.Size = New System.Drawing.Size(205, 28)
            Me.cboSMStemplate.TabIndex = 5
            '
            'Label29
            '
            Me.Label29.AutoSize = True
            Me.Label29.Location = New System.Drawing.Point(9, 283)
            Me.Label29.Name = "Label29"
            Me.Label29.Size = New System.Drawing.Size(97, 20)
            Me.Label29.TabIndex = 23
            Me.Label29.Text = "SMS Template"
            '
            'Label19
            '
            Me.Label19.AutoSize = True
            Me.Label19.Location = New System.Drawing.Point(511, 168)
            Me.Label19.Name = "Label19"
            Me.Label19.Size = New System.Drawing.Size(80, 20)
            Me.Label19.TabIndex = 21
            Me.Label19.Text = "To Final List"
            '
            'btnClearFinal
            '
            Me.btnClearFinal.Image = CType(resources.GetObject("btnClearFinal.Image"), System.Drawing.Image)
            Me.btnClearFinal.Location = New System.Drawing.Point(559, 198)
            Me.btnClearFinal.Name = "btnClearFinal"
            Me.btnClearFinal.Size = New System.Drawing.Size(42, 42)
            Me.btnClearFinal.TabIndex = 12
            Me.btnClearFinal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnClearFinal.UseVisualStyleBackColor = True
            '
            'btnToFinal
            '
            Me.btnToFinal.Image = CType(resources.GetObject("btnToFinal.Image"), System.Drawing.Image)
            Me.btnToFinal.Location = New System.Drawing.Point(515, 198)
            Me.btnToFinal.Name = "btnToFinal"
            Me.btnToFinal.Size = New System.Drawing.Size(42, 42)
            Me.btnToFinal.TabIndex = 11
            Me.btnToFinal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnToFinal.UseVisualStyleBackColor = True
            '
            'lstBoxFinal
            '
            Me.lstBoxFinal.FormattingEnabled = True
            Me.lstBoxFinal.ItemHeight = 20
            Me.lstBoxFinal.Location = New System.Drawing.Point(606, 168)
            Me.lstBoxFinal.Name = "lstBoxFinal"
            Me.lstBoxFinal.Size = New System.Drawing.Size(130, 244)
            Me.lstBoxFinal.TabIndex = 4
            '
            'btnClearGroup
            '
            Me.btnClearGroup.Image = CType(resources.GetObject("btnClearGroup.Image"), System.Drawing.Image)
            Me.btnClearGroup.Location = New System.Drawing.Point(341, 164)
            Me.btnClearGroup.Name = "btnClearGroup"
            Me.btnClearGroup.Size = New System.Drawing.Size(42, 42)
            Me.btnClearGroup.TabIndex = 10
            Me.btnClearGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnClearGroup.UseVisualStyleBackColor = True
            '
            'btnClearMobileNo
            '
            Me.btnClearMobileNo.Image = CType(resources.GetObject("btnClearMobileNo.Image"), System.Drawing.Image)
            Me.btnClearMobileNo.Location = New System.Drawing.Point(54, 164)
            Me.btnClearMobileNo.Name = "btnClearMobileNo"
            Me.btnClearMobileNo.Size = New System.Drawing.Size(42, 42)
            Me.btnClearMobileNo.TabIndex = 8
            Me.btnClearMobileNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnClearMobileNo.UseVisualStyleBackColor = True
            '
            'groupboxRepeatingJob
            '
            Me.groupboxRepeatingJob.Controls.Add(Me.Label18)
            Me.groupboxRepeatingJob.Controls.Add(Me.cboRepeatingStartDateTime)
            Me.groupboxRepeatingJob.Controls.Add(Me.txtRepeatingTimes)
            Me.groupboxRepeatingJob.Controls.Add(Me.cboRepeatingJob)
            Me.groupboxRepeatingJob.Location = New System.Drawing.Point(426, 3)
            Me.groupboxRepeatingJob.Name = "groupboxRepeatingJob"
            Me.groupboxRepeatingJob.Size = New System.Drawing.Size(238, 89)
            Me.groupboxRepeatingJob.TabIndex = 17
            Me.groupboxRepeatingJob.TabStop = False
            Me.groupboxRepeatingJob.Text = "Repeating Job"
            '
            'Label18
            '
            Me.Label18.AutoSize = True
            Me.Label18.Location = New System.Drawing.Point(185, 22)
            Me.Label18.Name = "Label18"
            Me.Label18.Size = New System.Drawing.Size(49, 20)
            Me.Label18.TabIndex = 4
            Me.Label18.Text = "time(s)"
            '
            'cboRepeatingStartDateTime
            '
            Me.cboRepeatingStartDateTime.CustomFormat = "dddd  dd'/'MM'/'yyyy HH':'mm':'ss'"
            Me.cboRepeatingStartDateTime.Enabled = False
            Me.cboRepeatingStartDateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
            Me.cboRepeatingStartDateTime.Location = New System.Drawing.Point(6, 56)
            Me.cboRepeatingStartDateTime.Name = "cboRepeatingStartDateTime"
            Me.cboRepeatingStartDateTime.Size = New System.Drawing.Size(228, 26)
            Me.cboRepeatingStartDateTime.TabIndex = 3
            '
            'txtRepeatingTimes
            '
            Me.txtRepeatingTimes.Enabled = False
            Me.txtRepeatingTimes.Location = New System.Drawing.Point(133, 22)
            Me.txtRepeatingTimes.Name = "txtRepeatingTimes"
            Me.txtRepeatingTimes.Size = New System.Drawing.Size(48, 26)
            Me.txtRepeatingTimes.TabIndex = 2
            '
            'cboRepeatingJob
            '
            Me.cboRepeatingJob.FormattingEnabled = True
            Me.cboRepeatingJob.Location = New System.Drawing.Point(6, 22)
            Me.cboRepeatingJob.Name = "cboRepeatingJob"
            Me.cboRepeatingJob.Size = New System.Drawing.Size(121, 28)
            Me.cboRepeatingJob.TabIndex = 1
            '
            'groupboxDateTime
            '
            Me.groupboxDateTime.Controls.Add(Me.cboCustomSendDate)
            Me.groupboxDateTime.Controls.Add(Me.cboTime2Send)
            Me.groupboxDateTime.Controls.Add(Me.cboDay2Send)
            Me.groupboxDateTime.Controls.Add(Me.GroupBox1)
            Me.groupboxDateTime.Location = New System.Drawing.Point(134, 3)
            Me.groupboxDateTime.Name = "groupboxDateTime"
            Me.groupboxDateTime.Size = New System.Drawing.Size(286, 89)
            Me.groupboxDateTime.TabIndex = 16
            Me.groupboxDateTime.TabStop = False
            Me.groupboxDateTime.Text = "Date and Time"
            '
            'cboCustomSendDate
            '
            Me.cboCustomSendDate.CustomFormat = "dddd  dd'/'MM'/'yyyy HH':'mm':'ss'"
            Me.cboCustomSendDate.Enabled = False
            Me.cboCustomSendDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
            Me.cboCustomSendDate.Location = New System.Drawing.Point(6, 56)
            Me.cboCustomSendDate.Name = "cboCustomSendDate"
            Me.cboCustomSendDate.Size = New System.Drawing.Size(274, 26)
            Me.cboCustomSendDate.TabIndex = 2
            '
            'cboTime2Send
            '
            Me.cboTime2Send.FormattingEnabled = True
            Me.cboTime2Send.Location = New System.Drawing.Point(177, 22)
            Me.cboTime2Send.Name = "cboTime2Send"
            Me.cboTime2Send.Size = New System.Drawing.Size(103, 28)
            Me.cboTime2Send.TabIndex = 1
            '
            'cboDay2Send
            '
            Me.cboDay2Send.FormattingEnabled = True
            Me.cboDay2Send.Location = New System.Drawing.Point(6, 22)
            Me.cboDay2Send.Name = "cboDay2Send"
            Me.cboDay2Send.Size = New System.Drawing.Size(165, 28)
            Me.cboDay2Send.TabIndex = 0
            '
            'GroupBox1
            '
            Me.GroupBox1.Controls.Add(Me.txtValidity)
            Me.GroupBox1.Controls.Add(Me.cboValidity)
            Me.GroupBox1.Controls.Add(Me.Label17)
            Me.GroupBox1.Controls.Add(Me.cboLongMsg)
            Me.GroupBox1.Controls.Add(Me.Label15)
            Me.GroupBox1.Location = New System.Drawing.Point(255, 22)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(323, 77)
            Me.GroupBox1.TabIndex = 13
            Me.GroupBox1.TabStop = False
            Me.GroupBox1.Text = "Sending Options"
            Me.GroupBox1.Visible = False
            '
            'txtValidity
            '
            Me.txtValidity.Location = New System.Drawing.Point(315, 41)
            Me.txtValidity.Multiline = True
            Me.txtValidity.Name = "txtValidity"
            Me.txtValidity.Size = New System.Drawing.Size(40, 28)
            Me.txtValidity.TabIndex = 11
            Me.txtValidity.Visible = False
            '
            'cboValidity
            '
            Me.cboValidity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboValidity.FormattingEnabled = True
            Me.cboValidity.Location = New System.Drawing.Point(354, 41)
            Me.cboValidity.Name = "cboValidity"
            Me.cboValidity.Size = New System.Drawing.Size(54, 28)
            Me.cboValidity.TabIndex = 10
            Me.cboValidity.Visible = False
            '
            'Label17
            '
            Me.Label17.AutoSize = True
            Me.Label17.Location = New System.Drawing.Point(311, 18)
            Me.Label17.Name = "Label17"
            Me.Label17.Size = New System.Drawing.Size(100, 20)
            Me.Label17.TabIndex = 9
            Me.Label17.Text = "Validity Period:"
            Me.Label17.Visible = False
            '
            'cboLongMsg
            '
            Me.cboLongMsg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cboLongMsg.FormattingEnabled = True
            Me.cboLongMsg.Location = New System.Drawing.Point(10, 41)
            Me.cboLongMsg.Name = "cboLongMsg"
            Me.cboLongMsg.Size = New System.Drawing.Size(145, 28)
            Me.cboLongMsg.TabIndex = 5
            '
            'Label15
            '
            Me.Label15.AutoSize = True
            Me.Label15.Location = New System.Drawing.Point(6, 18)
            Me.Label15.Name = "Label15"
            Me.Label15.Size = New System.Drawing.Size(110, 20)
            Me.Label15.TabIndex = 4
            Me.Label15.Text = "Long Messages:"
            '
            'chkSchedule
            '
            Me.chkSchedule.AutoSize = True
            Me.chkSchedule.Location = New System.Drawing.Point(10, 6)
            Me.chkSchedule.Name = "chkSchedule"
            Me.chkSchedule.Size = New System.Drawing.Size(93, 24)
            Me.chkSchedule.TabIndex = 15
            Me.chkSchedule.Text = "Scheduled"
            Me.chkSchedule.UseVisualStyleBackColor = True
            '
            'lblTextInfo
            '
            Me.lblTextInfo.AutoSize = True
            Me.lblTextInfo.ForeColor = System.Drawing.SystemColors.Desktop
            Me.lblTextInfo.Location = New System.Drawing.Point(135, 394)
            Me.lblTextInfo.Name = "lblTextInfo"
            Me.lblTextInfo.Size = New System.Drawing.Size(0, 20)
            Me.lblTextInfo.TabIndex = 14
            '
            'lstBox
            '
            Me.lstBox.FormattingEnabled = True
            Me.lstBox.ItemHeight = 20
            Me.lstBox.Location = New System.Drawing.Point(389, 128)
            Me.lstBox.Name = "lstBox"
            Me.lstBox.Size = New System.Drawing.Size(116, 144)
            Me.lstBox.TabIndex = 3
            '
            'btnSend
            '
            Me.btnSend.Location = New System.Drawing.Point(526, 419)
            Me.btnSend.Name = "btnSend"
            Me.btnSend.Size = New System.Drawing.Size(74, 27)
            Me.btnSend.TabIndex = 9
            Me.btnSend.Text = "Send"
            Me.btnSend.UseVisualStyleBackColor = True
            '
            'btnGroupList
            '
            Me.btnGroupList.Image = CType(resources.GetObject("btnGroupList.Image"), System.Drawing.Image)
            Me.btnGroupList.Location = New System.Drawing.Point(297, 164)
            Me.btnGroupList.Name = "btnGroupList"
            Me.btnGroupList.Size = New System.Drawing.Size(42, 42)
            Me.btnGroupList.TabIndex = 9
            Me.btnGroupList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Me.btnGroupList.UseVisualStyleBackColor = True
            '
            'txtContents
            '
            Me.txtContents.ContextMenuStrip = Me.menuCopyPaste
            Me.txtContents.Font = New System.Drawing.Font("Arial Unicode MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
            Me.txtContents.Location = New System.Drawing.Point(134, 315)
            Me.txtContents.MaxLength = 918
            Me.txtContents.Name = "txtContents"
            Me.txtContents.Size = New System.Drawing.Size(466, 74)
            Me.txtContents.TabIndex = 7
            Me.txtContents.Text = ""
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.Location = New System.Drawing.Point(9, 315)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(94, 20)
            Me.Label3.TabIndex = 6
            Me.Label3.Text = "SMS Contents"
            '
            'btnContactList
            '
            Me.btnContactList.Image = CType(resources.GetObject("btnContactList.Image"), System.Drawing.Image)
            Me.btnContactList.Location = New System.Drawing.Point(10, 164)
            Me.btnContactList.Name = "btnContactList"
        End Sub

End Class
