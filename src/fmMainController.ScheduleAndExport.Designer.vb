Partial Class fmMainController
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeScheduleAndExport()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMainController))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'FstMobileNoDataGridViewTextBoxColumn3
        '
        Me.FstMobileNoDataGridViewTextBoxColumn3.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn3.Width = 120
        '
        'FstContactNameDataGridViewTextBoxColumn3
        '
        Me.FstContactNameDataGridViewTextBoxColumn3.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn3.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn3.Name = "FstContactNameDataGridViewTextBoxColumn3"
        Me.FstContactNameDataGridViewTextBoxColumn3.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn3.Width = 200
        '
        'FstGroupCodeDataGridViewTextBoxColumn3
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn3.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn3.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn3.Name = "FstGroupCodeDataGridViewTextBoxColumn3"
        Me.FstGroupCodeDataGridViewTextBoxColumn3.ReadOnly = True
        '
        'FstMessageDataGridViewTextBoxColumn3
        '
        Me.FstMessageDataGridViewTextBoxColumn3.DataPropertyName = "fstMessage"
        Me.FstMessageDataGridViewTextBoxColumn3.HeaderText = "Message"
        Me.FstMessageDataGridViewTextBoxColumn3.Name = "FstMessageDataGridViewTextBoxColumn3"
        Me.FstMessageDataGridViewTextBoxColumn3.ReadOnly = True
        Me.FstMessageDataGridViewTextBoxColumn3.Width = 300
        '
        'fblRetry
        '
        Me.fblRetry.DataPropertyName = "fblRetry"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.fblRetry.DefaultCellStyle = DataGridViewCellStyle1
        Me.fblRetry.HeaderText = "Waiting for retry"
        Me.fblRetry.Name = "fblRetry"
        Me.fblRetry.ReadOnly = True
        Me.fblRetry.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fblRetry.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.fblRetry.Width = 125
        '
        'FblReadDataGridViewCheckBoxColumn2
        '
        Me.FblReadDataGridViewCheckBoxColumn2.DataPropertyName = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn2.HeaderText = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn2.Name = "FblReadDataGridViewCheckBoxColumn2"
        Me.FblReadDataGridViewCheckBoxColumn2.ReadOnly = True
        Me.FblReadDataGridViewCheckBoxColumn2.Visible = False
        '
        'FstExceptionMsgDataGridViewTextBoxColumn
        '
        Me.FstExceptionMsgDataGridViewTextBoxColumn.DataPropertyName = "fstExceptionMsg"
        Me.FstExceptionMsgDataGridViewTextBoxColumn.HeaderText = "Error Message"
        Me.FstExceptionMsgDataGridViewTextBoxColumn.Name = "FstExceptionMsgDataGridViewTextBoxColumn"
        Me.FstExceptionMsgDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstExceptionMsgDataGridViewTextBoxColumn.Width = 500
        '
        'SMSFailed
        '
        Me.SMSFailed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFailedResend, Me.menuFailedResendAll, Me.menuFailedForward, Me.menuFailedDelete, Me.menuFailedDeleteAll, Me.menuFailedAddContact, Me.CopyMobileNumberToolStripMenuItem3})
        Me.SMSFailed.Name = "SMSFailed"
        Me.SMSFailed.Size = New System.Drawing.Size(190, 158)
        '
        'menuFailedResend
        '
        Me.menuFailedResend.Name = "menuFailedResend"
        Me.menuFailedResend.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedResend.Text = "Resend"
        '
        'menuFailedResendAll
        '
        Me.menuFailedResendAll.Name = "menuFailedResendAll"
        Me.menuFailedResendAll.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedResendAll.Text = "Resend All"
        '
        'menuFailedForward
        '
        Me.menuFailedForward.Name = "menuFailedForward"
        Me.menuFailedForward.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedForward.Text = "Forward"
        '
        'menuFailedDelete
        '
        Me.menuFailedDelete.Name = "menuFailedDelete"
        Me.menuFailedDelete.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedDelete.Text = "Delete"
        '
        'menuFailedDeleteAll
        '
        Me.menuFailedDeleteAll.Name = "menuFailedDeleteAll"
        Me.menuFailedDeleteAll.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedDeleteAll.Text = "Delete All"
        '
        'menuFailedAddContact
        '
        Me.menuFailedAddContact.Name = "menuFailedAddContact"
        Me.menuFailedAddContact.Size = New System.Drawing.Size(189, 22)
        Me.menuFailedAddContact.Text = "Add to contact"
        '
        'CopyMobileNumberToolStripMenuItem3
        '
        Me.CopyMobileNumberToolStripMenuItem3.Name = "CopyMobileNumberToolStripMenuItem3"
        Me.CopyMobileNumberToolStripMenuItem3.Size = New System.Drawing.Size(189, 22)
        Me.CopyMobileNumberToolStripMenuItem3.Text = "Copy Mobile Number"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.BindingNavigatorSCD)
        Me.TabPage6.Controls.Add(Me.dgScheduled)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(759, 467)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Scheduled SMS"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'BindingNavigatorSCD
        '
        Me.BindingNavigatorSCD.AddNewItem = Me.ToolStripButton19
        Me.BindingNavigatorSCD.BindingSource = Me.BindingSourceScheduled
        Me.BindingNavigatorSCD.CountItem = Me.ToolStripLabel4
        Me.BindingNavigatorSCD.DeleteItem = Me.ToolStripButton20
        Me.BindingNavigatorSCD.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton21, Me.ToolStripButton22, Me.ToolStripSeparator10, Me.ToolStripTextBox4, Me.ToolStripLabel4, Me.ToolStripSeparator11, Me.ToolStripButton23, Me.ToolStripButton24, Me.ToolStripSeparator12, Me.ToolStripButton19, Me.ToolStripButton20, Me.ToolStripScd, Me.ToolStripLabel9, Me.txtSearchScheduled, Me.ToolStripButton26})
        Me.BindingNavigatorSCD.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorSCD.MoveFirstItem = Me.ToolStripButton21
        Me.BindingNavigatorSCD.MoveLastItem = Me.ToolStripButton24
        Me.BindingNavigatorSCD.MoveNextItem = Me.ToolStripButton23
        Me.BindingNavigatorSCD.MovePreviousItem = Me.ToolStripButton22
        Me.BindingNavigatorSCD.Name = "BindingNavigatorSCD"
        Me.BindingNavigatorSCD.PositionItem = Me.ToolStripTextBox4
        Me.BindingNavigatorSCD.Size = New System.Drawing.Size(759, 25)
        Me.BindingNavigatorSCD.TabIndex = 7
        Me.BindingNavigatorSCD.Text = "BindingNavigator1"
        '
        'ToolStripButton19
        '
        Me.ToolStripButton19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), System.Drawing.Image)
        Me.ToolStripButton19.Name = "ToolStripButton19"
        Me.ToolStripButton19.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton19.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton19.Text = "Add new"
        Me.ToolStripButton19.Visible = False
        '
        'BindingSourceScheduled
        '
        Me.BindingSourceScheduled.DataMember = "qOutboxSCD"
        Me.BindingSourceScheduled.DataSource = Me.DsSMSbox
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel4.Text = "of {0}"
        Me.ToolStripLabel4.ToolTipText = "Total number of items"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), System.Drawing.Image)
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton20.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton20.Text = "Delete"
        Me.ToolStripButton20.Visible = False
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton21.Text = "Move first"
        '
        'ToolStripButton22
        '
        Me.ToolStripButton22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), System.Drawing.Image)
        Me.ToolStripButton22.Name = "ToolStripButton22"
        Me.ToolStripButton22.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton22.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton22.Text = "Move previous"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.AccessibleName = "Position"
        Me.ToolStripTextBox4.AutoSize = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox4.Text = "0"
        Me.ToolStripTextBox4.ToolTipText = "Current position"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton23
        '
        Me.ToolStripButton23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), System.Drawing.Image)
        Me.ToolStripButton23.Name = "ToolStripButton23"
        Me.ToolStripButton23.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton23.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton23.Text = "Move next"
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton24.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton24.Text = "Move last"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripScd
        '
        Me.ToolStripScd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripScd.Name = "ToolStripScd"
        Me.ToolStripScd.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel9.Text = "Search"
        '
        'txtSearchScheduled
        '
        Me.txtSearchScheduled.Name = "txtSearchScheduled"
        Me.txtSearchScheduled.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton26.Text = "ToolStripButton26"
        Me.ToolStripButton26.Visible = False
        '
        'dgScheduled
        '
        Me.dgScheduled.AllowUserToAddRows = False
        Me.dgScheduled.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgScheduled.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgScheduled.AutoGenerateColumns = False
        Me.dgScheduled.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScheduled.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.finOutboxSCDid, Me.FdtOutboxScdDateDataGridViewTextBoxColumn, Me.FstOutboxScdTimeDataGridViewTextBoxColumn, Me.FstGroupCodeDataGridViewTextBoxColumn4, Me.FstMobileNoDataGridViewTextBoxColumn4, Me.FstContactNameDataGridViewTextBoxColumn4, Me.FstMessageDataGridViewTextBoxColumn4})
        Me.dgScheduled.ContextMenuStrip = Me.SMSScheduled
        Me.dgScheduled.DataSource = Me.BindingSourceScheduled
        Me.dgScheduled.Location = New System.Drawing.Point(0, 26)
        Me.dgScheduled.Name = "dgScheduled"
        Me.dgScheduled.ReadOnly = True
        Me.dgScheduled.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgScheduled.Size = New System.Drawing.Size(742, 438)
        Me.dgScheduled.TabIndex = 0
        '
        'finOutboxSCDid
        '
        Me.finOutboxSCDid.DataPropertyName = "finOutboxSCDid"
        Me.finOutboxSCDid.HeaderText = "ID"
        Me.finOutboxSCDid.Name = "finOutboxSCDid"
        Me.finOutboxSCDid.ReadOnly = True
        Me.finOutboxSCDid.Visible = False
        '
        'FdtOutboxScdDateDataGridViewTextBoxColumn
        '
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn.DataPropertyName = "fdtOutboxScdDate"
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn.Name = "FdtOutboxScdDateDataGridViewTextBoxColumn"
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn.Width = 80
        '
        'FstOutboxScdTimeDataGridViewTextBoxColumn
        '
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn.DataPropertyName = "fstOutboxScdTime"
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn.HeaderText = "Time"
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn.Name = "FstOutboxScdTimeDataGridViewTextBoxColumn"
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn.Width = 70
        '
        'FstGroupCodeDataGridViewTextBoxColumn4
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn4.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn4.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn4.Name = "FstGroupCodeDataGridViewTextBoxColumn4"
        Me.FstGroupCodeDataGridViewTextBoxColumn4.ReadOnly = True
        '
        'FstMobileNoDataGridViewTextBoxColumn4
        '
        Me.FstMobileNoDataGridViewTextBoxColumn4.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn4.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn4.Name = "FstMobileNoDataGridViewTextBoxColumn4"
        Me.FstMobileNoDataGridViewTextBoxColumn4.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn4.Width = 150
        '
        'FstContactNameDataGridViewTextBoxColumn4
        '
        Me.FstContactNameDataGridViewTextBoxColumn4.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn4.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn4.Name = "FstContactNameDataGridViewTextBoxColumn4"
        Me.FstContactNameDataGridViewTextBoxColumn4.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn4.Width = 200
        '
        'FstMessageDataGridViewTextBoxColumn4
        '
        Me.FstMessageDataGridViewTextBoxColumn4.DataPropertyName = "fstMessage"
        Me.FstMessageDataGridViewTextBoxColumn4.HeaderText = "Message"
        Me.FstMessageDataGridViewTextBoxColumn4.Name = "FstMessageDataGridViewTextBoxColumn4"
        Me.FstMessageDataGridViewTextBoxColumn4.ReadOnly = True
        Me.FstMessageDataGridViewTextBoxColumn4.Width = 300
        '
        'SMSScheduled
        '
        Me.SMSScheduled.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuScheduledReschedule, Me.menuScheduledDelete, Me.menuScheduledDeleteAll, Me.DeleteAllExpiredJobsToolStripMenuItem, Me.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem, Me.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem, Me.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem, Me.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem, Me.SendOutAllTomorrowsScheduleToolStripMenuItem, Me.SendOutAllThisMonthsScheduleToolStripMenuItem, Me.SendOutAllExpiredJobsToolStripMenuItem, Me.CopyMobileNumberToolStripMenuItem4})
        Me.SMSScheduled.Name = "SMSScheduled"
        Me.SMSScheduled.Size = New System.Drawing.Size(375, 268)
        '
        'menuScheduledReschedule
        '
        Me.menuScheduledReschedule.Name = "menuScheduledReschedule"
        Me.menuScheduledReschedule.Size = New System.Drawing.Size(374, 22)
        Me.menuScheduledReschedule.Text = "Reschedule"
        '
        'menuScheduledDelete
        '
        Me.menuScheduledDelete.Name = "menuScheduledDelete"
        Me.menuScheduledDelete.Size = New System.Drawing.Size(374, 22)
        Me.menuScheduledDelete.Text = "Delete"
        '
        'menuScheduledDeleteAll
        '
        Me.menuScheduledDeleteAll.Name = "menuScheduledDeleteAll"
        Me.menuScheduledDeleteAll.Size = New System.Drawing.Size(374, 22)
        Me.menuScheduledDeleteAll.Text = "Delete All"
        '
        'DeleteAllExpiredJobsToolStripMenuItem
        '
        Me.DeleteAllExpiredJobsToolStripMenuItem.Name = "DeleteAllExpiredJobsToolStripMenuItem"
        Me.DeleteAllExpiredJobsToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.DeleteAllExpiredJobsToolStripMenuItem.Text = "Delete All Expired Jobs"
        '
        'DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem
        '
        Me.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem.Name = "DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem"
        Me.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem.Text = "Delete All Expired Jobs for today only"
        '
        'SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem
        '
        Me.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem.Name = "SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem"
        Me.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem.Text = "Send Out All Today's Schedule ( include today's expired )"
        '
        'SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem
        '
        Me.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem.Name = "SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem"
        Me.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem.Text = "Send Out All Today's Schedule ( exclude today's expired )"
        '
        'SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem
        '
        Me.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem.Name = "SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem"
        Me.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem.Text = "Send out all Today’s expired schedule only"
        '
        'SendOutAllTomorrowsScheduleToolStripMenuItem
        '
        Me.SendOutAllTomorrowsScheduleToolStripMenuItem.Name = "SendOutAllTomorrowsScheduleToolStripMenuItem"
        Me.SendOutAllTomorrowsScheduleToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllTomorrowsScheduleToolStripMenuItem.Text = "Send out all Tomorrow’s schedule"
        '
        'SendOutAllThisMonthsScheduleToolStripMenuItem
        '
        Me.SendOutAllThisMonthsScheduleToolStripMenuItem.Name = "SendOutAllThisMonthsScheduleToolStripMenuItem"
        Me.SendOutAllThisMonthsScheduleToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllThisMonthsScheduleToolStripMenuItem.Text = "Send out all This Month’s schedule"
        '
        'SendOutAllExpiredJobsToolStripMenuItem
        '
        Me.SendOutAllExpiredJobsToolStripMenuItem.Name = "SendOutAllExpiredJobsToolStripMenuItem"
        Me.SendOutAllExpiredJobsToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.SendOutAllExpiredJobsToolStripMenuItem.Text = "Send out all Expired jobs "
        '
        'CopyMobileNumberToolStripMenuItem4
        '
        Me.CopyMobileNumberToolStripMenuItem4.Name = "CopyMobileNumberToolStripMenuItem4"
        Me.CopyMobileNumberToolStripMenuItem4.Size = New System.Drawing.Size(374, 22)
        Me.CopyMobileNumberToolStripMenuItem4.Text = "Copy Mobile Number"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.txtContactName)
        Me.TabPage9.Controls.Add(Me.Label79)
        Me.TabPage9.Controls.Add(Me.txtContents2)
        Me.TabPage9.Controls.Add(Me.lstBoxFinal2)
        Me.TabPage9.Controls.Add(Me.btnAddContact)
        Me.TabPage9.Controls.Add(Me.cmbGroupCode)
        Me.TabPage9.Controls.Add(Me.Label77)
        Me.TabPage9.Controls.Add(Me.txtMobileNo)
        Me.TabPage9.Controls.Add(Me.Label78)
        Me.TabPage9.Controls.Add(Me.Label76)
        Me.TabPage9.Controls.Add(Me.btnSubmit2)
        Me.TabPage9.Controls.Add(Me.cbo2ndReminder2)
        Me.TabPage9.Controls.Add(Me.Label71)
        Me.TabPage9.Controls.Add(Me.cbo1stReminder2)
        Me.TabPage9.Controls.Add(Me.Label72)
        Me.TabPage9.Controls.Add(Me.cboSMSTemplate2)
        Me.TabPage9.Controls.Add(Me.Label73)
        Me.TabPage9.Controls.Add(Me.Label74)
        Me.TabPage9.Controls.Add(Me.cboRenewalDate)
        Me.TabPage9.Controls.Add(Me.btnReset2)
        Me.TabPage9.Controls.Add(Me.btnSearch2)
        Me.TabPage9.Controls.Add(Me.txtToMobileNo2)
        Me.TabPage9.Controls.Add(Me.Label75)
        Me.TabPage9.Controls.Add(Me.btnSubmit1)
        Me.TabPage9.Controls.Add(Me.Label63)
        Me.TabPage9.Controls.Add(Me.Label62)
        Me.TabPage9.Controls.Add(Me.cbo2ndReminder1)
        Me.TabPage9.Controls.Add(Me.Label61)
        Me.TabPage9.Controls.Add(Me.cbo1stReminder1)
        Me.TabPage9.Controls.Add(Me.Label60)
        Me.TabPage9.Controls.Add(Me.cboSMSTemplate1)
        Me.TabPage9.Controls.Add(Me.Label58)
        Me.TabPage9.Controls.Add(Me.Label57)
        Me.TabPage9.Controls.Add(Me.cboFirstMeetDate)
        Me.TabPage9.Controls.Add(Me.btnReset1)
        Me.TabPage9.Controls.Add(Me.btnSearch1)
        Me.TabPage9.Controls.Add(Me.txtToMobileNo1)
        Me.TabPage9.Controls.Add(Me.Label56)
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(759, 467)
        Me.TabPage9.TabIndex = 6
        Me.TabPage9.Text = "Custom Schedule"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(83, 438)
        Me.txtContactName.MaxLength = 50
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(198, 26)
        Me.txtContactName.TabIndex = 49
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(9, 441)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(44, 20)
        Me.Label79.TabIndex = 54
        Me.Label79.Text = "Name"
        '
        'txtContents2
        '
        Me.txtContents2.ContextMenuStrip = Me.menuCopyPaste
        Me.txtContents2.Font = New System.Drawing.Font("Arial Unicode MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.txtContents2.Location = New System.Drawing.Point(339, 157)
        Me.txtContents2.MaxLength = 918
        Me.txtContents2.Name = "txtContents2"
        Me.txtContents2.Size = New System.Drawing.Size(228, 74)
        Me.txtContents2.TabIndex = 53
        Me.txtContents2.Text = ""
        Me.txtContents2.Visible = False
        '
        'lstBoxFinal2
        '
        Me.lstBoxFinal2.FormattingEnabled = True
        Me.lstBoxFinal2.ItemHeight = 20
        Me.lstBoxFinal2.Location = New System.Drawing.Point(573, 152)
        Me.lstBoxFinal2.Name = "lstBoxFinal2"
        Me.lstBoxFinal2.Size = New System.Drawing.Size(130, 104)
        Me.lstBoxFinal2.TabIndex = 52
        Me.lstBoxFinal2.Visible = False
        '
        'btnAddContact
        '
        Me.btnAddContact.Location = New System.Drawing.Point(640, 427)
        Me.btnAddContact.Name = "btnAddContact"
        Me.btnAddContact.Size = New System.Drawing.Size(74, 27)
        Me.btnAddContact.TabIndex = 51
        Me.btnAddContact.Text = "ADD"
        Me.btnAddContact.UseVisualStyleBackColor = True
        '
        'cmbGroupCode
        '
        Me.cmbGroupCode.FormattingEnabled = True
        Me.cmbGroupCode.Location = New System.Drawing.Point(334, 387)
        Me.cmbGroupCode.Name = "cmbGroupCode"
        Me.cmbGroupCode.Size = New System.Drawing.Size(287, 67)
        Me.cmbGroupCode.TabIndex = 50
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(282, 408)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 20)
        Me.Label77.TabIndex = 50
        Me.Label77.Text = "Group"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.AllowDrop = True
        Me.txtMobileNo.Location = New System.Drawing.Point(83, 408)
        Me.txtMobileNo.MaxLength = 15
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(198, 26)
        Me.txtMobileNo.TabIndex = 48
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(7, 408)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(71, 20)
        Me.Label78.TabIndex = 47
        Me.Label78.Text = "Mobile No"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(7, 384)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(162, 20)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "3. QUICK ADD CONTACT"
        '
        'btnSubmit2
        '
        Me.btnSubmit2.Location = New System.Drawing.Point(260, 354)
        Me.btnSubmit2.Name = "btnSubmit2"
        Me.btnSubmit2.Size = New System.Drawing.Size(74, 27)
        Me.btnSubmit2.TabIndex = 45
        Me.btnSubmit2.Text = "SUBMIT"
        Me.btnSubmit2.UseVisualStyleBackColor = True
        '
        'cbo2ndReminder2
        '
        Me.cbo2ndReminder2.FormattingEnabled = True
        Me.cbo2ndReminder2.Items.AddRange(New Object() {"-20", "-40", "-60"})
        Me.cbo2ndReminder2.Location = New System.Drawing.Point(613, 314)
        Me.cbo2ndReminder2.Name = "cbo2ndReminder2"
        Me.cbo2ndReminder2.Size = New System.Drawing.Size(61, 28)
        Me.cbo2ndReminder2.TabIndex = 43
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(609, 291)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(143, 20)
        Me.Label71.TabIndex = 44
        Me.Label71.Text = "2nd reminder in day(s)"
        '
        'cbo1stReminder2
        '
        Me.cbo1stReminder2.FormattingEnabled = True
        Me.cbo1stReminder2.Items.AddRange(New Object() {"-20", "-40", "-60"})
        Me.cbo1stReminder2.Location = New System.Drawing.Point(471, 314)
        Me.cbo1stReminder2.Name = "cbo1stReminder2"
        Me.cbo1stReminder2.Size = New System.Drawing.Size(61, 28)
        Me.cbo1stReminder2.TabIndex = 41
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(467, 291)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(138, 20)
        Me.Label72.TabIndex = 42
        Me.Label72.Text = "1st reminder in day(s)"
        '
        'cboSMSTemplate2
        '
        Me.cboSMSTemplate2.FormattingEnabled = True
        Me.cboSMSTemplate2.Location = New System.Drawing.Point(260, 314)
        Me.cboSMSTemplate2.Name = "cboSMSTemplate2"
        Me.cboSMSTemplate2.Size = New System.Drawing.Size(205, 28)
        Me.cboSMSTemplate2.TabIndex = 39
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(260, 291)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(97, 20)
        Me.Label73.TabIndex = 40
        Me.Label73.Text = "SMS Template"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(260, 234)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(90, 20)
        Me.Label74.TabIndex = 38
        Me.Label74.Text = "Renewal date"
        '
        'cboRenewalDate
        '
        Me.cboRenewalDate.CustomFormat = "dddd  dd'/'MM'/'yyyy HH':'mm':'ss'"
        Me.cboRenewalDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboRenewalDate.Location = New System.Drawing.Point(260, 257)
        Me.cboRenewalDate.Name = "cboRenewalDate"
        Me.cboRenewalDate.Size = New System.Drawing.Size(248, 26)
        Me.cboRenewalDate.TabIndex = 37
        '
        'btnReset2
        '
        Me.btnReset2.Image = CType(resources.GetObject("btnReset2.Image"), System.Drawing.Image)
        Me.btnReset2.Location = New System.Drawing.Point(55, 269)
        Me.btnReset2.Name = "btnReset2"
        Me.btnReset2.Size = New System.Drawing.Size(42, 42)
        Me.btnReset2.TabIndex = 36
        Me.btnReset2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReset2.UseVisualStyleBackColor = True
        '
        'btnSearch2
        '
        Me.btnSearch2.Image = CType(resources.GetObject("btnSearch2.Image"), System.Drawing.Image)
        Me.btnSearch2.Location = New System.Drawing.Point(11, 269)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.Size = New System.Drawing.Size(42, 42)
        Me.btnSearch2.TabIndex = 35
        Me.btnSearch2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch2.UseVisualStyleBackColor = True
        '
        'txtToMobileNo2
        '
        Me.txtToMobileNo2.ContextMenuStrip = Me.menuCopyPaste
        Me.txtToMobileNo2.Location = New System.Drawing.Point(103, 234)
        Me.txtToMobileNo2.Name = "txtToMobileNo2"
        Me.txtToMobileNo2.Size = New System.Drawing.Size(151, 147)
        Me.txtToMobileNo2.TabIndex = 34
        Me.txtToMobileNo2.Text = ""
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(7, 233)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(90, 20)
        Me.Label75.TabIndex = 33
        Me.Label75.Text = "To Mobile No"
        '
        'btnSubmit1
        '
        Me.btnSubmit1.Location = New System.Drawing.Point(259, 152)
        Me.btnSubmit1.Name = "btnSubmit1"
        Me.btnSubmit1.Size = New System.Drawing.Size(74, 27)
        Me.btnSubmit1.TabIndex = 32
        Me.btnSubmit1.Text = "SUBMIT"
        Me.btnSubmit1.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(6, 203)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(216, 20)
        Me.Label63.TabIndex = 31
        Me.Label63.Text = "2.EXPIRY REMINDER SCHEDULE"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(172, 20)
        Me.Label62.TabIndex = 30
        Me.Label62.Text = "1.FOLLOW UP SCHEDULE"
        '
        'cbo2ndReminder1
        '
        Me.cbo2ndReminder1.FormattingEnabled = True
        Me.cbo2ndReminder1.Items.AddRange(New Object() {"+1", "+3", "+5", "+10", "+14", "+20", "+30", "+60", "+90", "+180", "+365"})
        Me.cbo2ndReminder1.Location = New System.Drawing.Point(612, 112)
        Me.cbo2ndReminder1.Name = "cbo2ndReminder1"
        Me.cbo2ndReminder1.Size = New System.Drawing.Size(61, 28)
        Me.cbo2ndReminder1.TabIndex = 28
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(608, 89)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(143, 20)
        Me.Label61.TabIndex = 29
        Me.Label61.Text = "2nd reminder in day(s)"
        '
        'cbo1stReminder1
        '
        Me.cbo1stReminder1.FormattingEnabled = True
        Me.cbo1stReminder1.Items.AddRange(New Object() {"+1", "+3", "+5", "+10", "+14", "+20", "+30", "+60", "+90", "+180", "+365"})
        Me.cbo1stReminder1.Location = New System.Drawing.Point(470, 112)
        Me.cbo1stReminder1.Name = "cbo1stReminder1"
        Me.cbo1stReminder1.Size = New System.Drawing.Size(61, 28)
        Me.cbo1stReminder1.TabIndex = 26
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(466, 89)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(138, 20)
        Me.Label60.TabIndex = 27
        Me.Label60.Text = "1st reminder in day(s)"
        '
        'cboSMSTemplate1
        '
        Me.cboSMSTemplate1.FormattingEnabled = True
        Me.cboSMSTemplate1.Location = New System.Drawing.Point(259, 112)
        Me.cboSMSTemplate1.Name = "cboSMSTemplate1"
        Me.cboSMSTemplate1.Size = New System.Drawing.Size(205, 28)
        Me.cboSMSTemplate1.TabIndex = 24
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(259, 89)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(97, 20)
        Me.Label58.TabIndex = 25
        Me.Label58.Text = "SMS Template"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(259, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(117, 20)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "First meet up date"
        '
        'cboFirstMeetDate
        '
        Me.cboFirstMeetDate.CustomFormat = "dddd  dd'/'MM'/'yyyy HH':'mm':'ss'"
        Me.cboFirstMeetDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.cboFirstMeetDate.Location = New System.Drawing.Point(259, 55)
        Me.cboFirstMeetDate.Name = "cboFirstMeetDate"
        Me.cboFirstMeetDate.Size = New System.Drawing.Size(248, 26)
        Me.cboFirstMeetDate.TabIndex = 13
        '
        'btnReset1
        '
        Me.btnReset1.Image = CType(resources.GetObject("btnReset1.Image"), System.Drawing.Image)
        Me.btnReset1.Location = New System.Drawing.Point(54, 67)
        Me.btnReset1.Name = "btnReset1"
        Me.btnReset1.Size = New System.Drawing.Size(42, 42)
        Me.btnReset1.TabIndex = 12
        Me.btnReset1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReset1.UseVisualStyleBackColor = True
        '
        'btnSearch1
        '
        Me.btnSearch1.Image = CType(resources.GetObject("btnSearch1.Image"), System.Drawing.Image)
        Me.btnSearch1.Location = New System.Drawing.Point(10, 67)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(42, 42)
        Me.btnSearch1.TabIndex = 11
        Me.btnSearch1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch1.UseVisualStyleBackColor = True
        '
        'txtToMobileNo1
        '
        Me.txtToMobileNo1.ContextMenuStrip = Me.menuCopyPaste
        Me.txtToMobileNo1.Location = New System.Drawing.Point(102, 32)
        Me.txtToMobileNo1.Name = "txtToMobileNo1"
        Me.txtToMobileNo1.Size = New System.Drawing.Size(151, 147)
        Me.txtToMobileNo1.TabIndex = 10
        Me.txtToMobileNo1.Text = ""
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(6, 31)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(90, 20)
        Me.Label56.TabIndex = 9
        Me.Label56.Text = "To Mobile No"
        '
        'tabExim
        '
        Me.tabExim.Controls.Add(Me.TabControl3)
        Me.tabExim.ImageIndex = 3
        Me.tabExim.Location = New System.Drawing.Point(4, 58)
        Me.tabExim.Name = "tabExim"
        Me.tabExim.Size = New System.Drawing.Size(766, 572)
        Me.tabExim.TabIndex = 3
        Me.tabExim.Text = "Export / Import"
        Me.tabExim.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.Location = New System.Drawing.Point(3, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(760, 465)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.pBarContacts)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.chkCSV)
        Me.TabPage7.Controls.Add(Me.btnExport)
        Me.TabPage7.Controls.Add(Me.btnFolderList)
        Me.TabPage7.Controls.Add(Me.txtCSVFolder)
        Me.TabPage7.Controls.Add(Me.Label26)
        Me.TabPage7.Controls.Add(Me.cboWhat2Export)
        Me.TabPage7.Controls.Add(Me.Label25)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(752, 432)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "EXPORT TO TAB DELIMITED FILE"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'pBarContacts
        '
        Me.pBarContacts.Location = New System.Drawing.Point(179, 225)
        Me.pBarContacts.Name = "pBarContacts"
        Me.pBarContacts.Size = New System.Drawing.Size(483, 10)
        Me.pBarContacts.TabIndex = 49
        Me.pBarContacts.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(196, 268)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(212, 20)
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "Default file format is Text File ( txt )"
        '
        'chkCSV
        '
        Me.chkCSV.AutoSize = True
        Me.chkCSV.Location = New System.Drawing.Point(179, 241)
        Me.chkCSV.Name = "chkCSV"
        Me.chkCSV.Size = New System.Drawing.Size(368, 24)
        Me.chkCSV.TabIndex = 8
        Me.chkCSV.Text = "Export to CSV (Comma Separated Values / Excel) format"
        Me.chkCSV.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(602, 358)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(104, 37)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "Execute"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnFolderList
        '
        Me.btnFolderList.Image = CType(resources.GetObject("btnFolderList.Image"), System.Drawing.Image)
        Me.btnFolderList.Location = New System.Drawing.Point(668, 185)
        Me.btnFolderList.Name = "btnFolderList"
        Me.btnFolderList.Size = New System.Drawing.Size(38, 39)
        Me.btnFolderList.TabIndex = 4
        Me.btnFolderList.UseVisualStyleBackColor = True
        '
        'txtCSVFolder
        '
        Me.txtCSVFolder.Location = New System.Drawing.Point(179, 193)
        Me.txtCSVFolder.Name = "txtCSVFolder"
        Me.txtCSVFolder.Size = New System.Drawing.Size(483, 26)
        Me.txtCSVFolder.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 194)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(131, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Save txt file to folder"
        '
        'cboWhat2Export
        '
        Me.cboWhat2Export.FormattingEnabled = True
        Me.cboWhat2Export.Items.AddRange(New Object() {"Contacts", "Unsubscribed Contacts", "Inbox", "Outbox", "Sentbox", "Failedbox"})
        Me.cboWhat2Export.Location = New System.Drawing.Point(179, 143)
        Me.cboWhat2Export.Name = "cboWhat2Export"
        Me.cboWhat2Export.Size = New System.Drawing.Size(291, 28)
        Me.cboWhat2Export.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 146)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 20)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "What to export"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label55)
        Me.TabPage8.Controls.Add(Me.pBar)
        Me.TabPage8.Controls.Add(Me.Label38)
        Me.TabPage8.Controls.Add(Me.Label37)
        Me.TabPage8.Controls.Add(Me.Label35)
        Me.TabPage8.Controls.Add(Me.Label34)
        Me.TabPage8.Controls.Add(Me.Label36)
        Me.TabPage8.Controls.Add(Me.Button1)
        Me.TabPage8.Controls.Add(Me.txtCSVFile)
        Me.TabPage8.Controls.Add(Me.Label27)
        Me.TabPage8.Controls.Add(Me.btmOpenFile)
        Me.TabPage8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(752, 432)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "IMPORT FROM TAB DELIMITED FILE"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(35, 396)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(407, 20)
        Me.Label55.TabIndex = 19
        Me.Label55.Text = "To import contacts to Unsub list, please use 'UNSUB' in Column 'A'"
        '
        'pBar
        '
        Me.pBar.Location = New System.Drawing.Point(39, 103)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(638, 23)
        Me.pBar.TabIndex = 17
        Me.pBar.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label38.Location = New System.Drawing.Point(35, 332)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(320, 20)
        Me.Label38.TabIndex = 16
        Me.Label38.Text = "Column H = Var3, Column I = Var4, Column J = Var5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label37.Location = New System.Drawing.Point(35, 301)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(519, 20)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Column E = True/False (Send SMS on birthday), Column F = Var 1, Column G =  Var2"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label35.Location = New System.Drawing.Point(35, 271)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(519, 20)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "Column A = Group, Column B = Mobile No, Column C =  Name, Column D = Birthdate"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label34.Location = New System.Drawing.Point(35, 241)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(485, 20)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Import Contacts from Tab Delimited text file into your database using this format " & _
            ":"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(35, 146)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(238, 20)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "Import Contacts from Tab Delimited file"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(617, 388)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 37)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Execute"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtCSVFile
        '
        Me.txtCSVFile.Location = New System.Drawing.Point(194, 186)
        Me.txtCSVFile.Name = "txtCSVFile"
        Me.txtCSVFile.Size = New System.Drawing.Size(483, 26)
        Me.txtCSVFile.TabIndex = 9
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(35, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(85, 20)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Select txt file"
        '
        'btmOpenFile
        '
        Me.btmOpenFile.Image = CType(resources.GetObject("btmOpenFile.Image"), System.Drawing.Image)
        Me.btmOpenFile.Location = New System.Drawing.Point(683, 178)
        Me.btmOpenFile.Name = "btmOpenFile"
        Me.btmOpenFile.Size = New System.Drawing.Size(38, 39)
        Me.btmOpenFile.TabIndex = 10
        Me.btmOpenFile.UseVisualStyleBackColor = True
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.btnManual)
        Me.tabAbout.Controls.Add(Me.txtRealSN)
        Me.tabAbout.Controls.Add(Me.btnReg)
        Me.tabAbout.Controls.Add(Me.txtSerialNumber)
        Me.tabAbout.Controls.Add(Me.lblReg)
        Me.tabAbout.Controls.Add(Me.txtAbout)
        Me.tabAbout.ImageIndex = 6
        Me.tabAbout.Location = New System.Drawing.Point(4, 58)
        Me.tabAbout.Name = "tabAbout"
    End Sub
End Class
