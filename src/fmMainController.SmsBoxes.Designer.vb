Partial Class fmMainController
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSmsBoxes()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMainController))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnContactList.Size = New System.Drawing.Size(42, 42)
        Me.btnContactList.TabIndex = 7
        Me.btnContactList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnContactList.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(289, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Group(s)"
        '
        'txtToMobileNo
        '
        Me.txtToMobileNo.ContextMenuStrip = Me.menuCopyPaste
        Me.txtToMobileNo.Location = New System.Drawing.Point(134, 128)
        Me.txtToMobileNo.Name = "txtToMobileNo"
        Me.txtToMobileNo.Size = New System.Drawing.Size(151, 147)
        Me.txtToMobileNo.TabIndex = 2
        Me.txtToMobileNo.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "To Mobile No"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BindingNavigatorInbox)
        Me.TabPage2.Controls.Add(Me.dgInbox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(759, 467)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Inbox"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'BindingNavigatorInbox
        '
        Me.BindingNavigatorInbox.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigatorInbox.BindingSource = Me.BindingSourceInbox
        Me.BindingNavigatorInbox.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigatorInbox.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigatorInbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ToolStripInbox, Me.ToolStripLabel5, Me.txtSearchInbox})
        Me.BindingNavigatorInbox.Location = New System.Drawing.Point(3, 3)
        Me.BindingNavigatorInbox.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigatorInbox.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigatorInbox.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigatorInbox.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigatorInbox.Name = "BindingNavigatorInbox"
        Me.BindingNavigatorInbox.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigatorInbox.Size = New System.Drawing.Size(753, 25)
        Me.BindingNavigatorInbox.TabIndex = 3
        Me.BindingNavigatorInbox.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.Visible = False
        '
        'BindingSourceInbox
        '
        Me.BindingSourceInbox.DataMember = "qInbox"
        Me.BindingSourceInbox.DataSource = Me.DsSMSbox
        '
        'DsSMSbox
        '
        Me.DsSMSbox.DataSetName = "dsSMSbox"
        Me.DsSMSbox.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripInbox
        '
        Me.ToolStripInbox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripInbox.Name = "ToolStripInbox"
        Me.ToolStripInbox.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel5.Text = "Search"
        '
        'txtSearchInbox
        '
        Me.txtSearchInbox.Name = "txtSearchInbox"
        Me.txtSearchInbox.Size = New System.Drawing.Size(100, 25)
        '
        'dgInbox
        '
        Me.dgInbox.AllowUserToAddRows = False
        Me.dgInbox.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgInbox.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgInbox.AutoGenerateColumns = False
        Me.dgInbox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInbox.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinInboxIDDataGridViewTextBoxColumn, Me.FdtInboxDateDataGridViewTextBoxColumn, Me.FstInboxTimeDataGridViewTextBoxColumn, Me.FstMobileNoDataGridViewTextBoxColumn, Me.FstContactNameDataGridViewTextBoxColumn, Me.FstGroupCodeDataGridViewTextBoxColumn, Me.FstMessageDataGridViewTextBoxColumn, Me.FblReadDataGridViewCheckBoxColumn, Me.FinConcatInIDDataGridViewTextBoxColumn})
        Me.dgInbox.ContextMenuStrip = Me.SMSinbox
        Me.dgInbox.DataSource = Me.BindingSourceInbox
        Me.dgInbox.Location = New System.Drawing.Point(3, 29)
        Me.dgInbox.Name = "dgInbox"
        Me.dgInbox.ReadOnly = True
        Me.dgInbox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgInbox.Size = New System.Drawing.Size(736, 432)
        Me.dgInbox.TabIndex = 0
        '
        'FinInboxIDDataGridViewTextBoxColumn
        '
        Me.FinInboxIDDataGridViewTextBoxColumn.DataPropertyName = "finInboxID"
        Me.FinInboxIDDataGridViewTextBoxColumn.HeaderText = "finInboxID"
        Me.FinInboxIDDataGridViewTextBoxColumn.Name = "FinInboxIDDataGridViewTextBoxColumn"
        Me.FinInboxIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinInboxIDDataGridViewTextBoxColumn.Visible = False
        '
        'FdtInboxDateDataGridViewTextBoxColumn
        '
        Me.FdtInboxDateDataGridViewTextBoxColumn.DataPropertyName = "fdtInboxDate"
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.FdtInboxDateDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.FdtInboxDateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.FdtInboxDateDataGridViewTextBoxColumn.Name = "FdtInboxDateDataGridViewTextBoxColumn"
        Me.FdtInboxDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.FdtInboxDateDataGridViewTextBoxColumn.Width = 80
        '
        'FstInboxTimeDataGridViewTextBoxColumn
        '
        Me.FstInboxTimeDataGridViewTextBoxColumn.DataPropertyName = "fstInboxTime"
        DataGridViewCellStyle7.Format = "T"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.FstInboxTimeDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.FstInboxTimeDataGridViewTextBoxColumn.HeaderText = "Time"
        Me.FstInboxTimeDataGridViewTextBoxColumn.Name = "FstInboxTimeDataGridViewTextBoxColumn"
        Me.FstInboxTimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstInboxTimeDataGridViewTextBoxColumn.Width = 70
        '
        'FstMobileNoDataGridViewTextBoxColumn
        '
        Me.FstMobileNoDataGridViewTextBoxColumn.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn.Name = "FstMobileNoDataGridViewTextBoxColumn"
        Me.FstMobileNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn.Width = 120
        '
        'FstContactNameDataGridViewTextBoxColumn
        '
        Me.FstContactNameDataGridViewTextBoxColumn.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn.Name = "FstContactNameDataGridViewTextBoxColumn"
        Me.FstContactNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn.Width = 150
        '
        'FstGroupCodeDataGridViewTextBoxColumn
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn.Name = "FstGroupCodeDataGridViewTextBoxColumn"
        Me.FstGroupCodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FstMessageDataGridViewTextBoxColumn
        '
        Me.FstMessageDataGridViewTextBoxColumn.DataPropertyName = "fstMessage"
        Me.FstMessageDataGridViewTextBoxColumn.HeaderText = "Message"
        Me.FstMessageDataGridViewTextBoxColumn.Name = "FstMessageDataGridViewTextBoxColumn"
        Me.FstMessageDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstMessageDataGridViewTextBoxColumn.Width = 300
        '
        'FblReadDataGridViewCheckBoxColumn
        '
        Me.FblReadDataGridViewCheckBoxColumn.DataPropertyName = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn.HeaderText = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn.Name = "FblReadDataGridViewCheckBoxColumn"
        Me.FblReadDataGridViewCheckBoxColumn.ReadOnly = True
        Me.FblReadDataGridViewCheckBoxColumn.Visible = False
        '
        'FinConcatInIDDataGridViewTextBoxColumn
        '
        Me.FinConcatInIDDataGridViewTextBoxColumn.DataPropertyName = "finConcatInID"
        Me.FinConcatInIDDataGridViewTextBoxColumn.HeaderText = "finConcatInID"
        Me.FinConcatInIDDataGridViewTextBoxColumn.Name = "FinConcatInIDDataGridViewTextBoxColumn"
        Me.FinConcatInIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinConcatInIDDataGridViewTextBoxColumn.Visible = False
        '
        'SMSinbox
        '
        Me.SMSinbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuReplyInbox, Me.menuReplyWithContent, Me.menuForwardInbox, Me.menuDeleteInbox, Me.menuDeleteAllInbox, Me.menuAddtoContactInbox, Me.ManualUnsubToolStripMenuItem, Me.CopyMobileNumberToolStripMenuItem})
        Me.SMSinbox.Name = "SMSBox"
        Me.SMSinbox.Size = New System.Drawing.Size(223, 180)
        Me.SMSinbox.Text = "SMSBox"
        '
        'menuReplyInbox
        '
        Me.menuReplyInbox.Name = "menuReplyInbox"
        Me.menuReplyInbox.Size = New System.Drawing.Size(222, 22)
        Me.menuReplyInbox.Text = "Reply"
        '
        'menuReplyWithContent
        '
        Me.menuReplyWithContent.Name = "menuReplyWithContent"
        Me.menuReplyWithContent.Size = New System.Drawing.Size(222, 22)
        Me.menuReplyWithContent.Text = "Reply With Original Content"
        '
        'menuForwardInbox
        '
        Me.menuForwardInbox.Name = "menuForwardInbox"
        Me.menuForwardInbox.Size = New System.Drawing.Size(222, 22)
        Me.menuForwardInbox.Text = "Forward"
        '
        'menuDeleteInbox
        '
        Me.menuDeleteInbox.Name = "menuDeleteInbox"
        Me.menuDeleteInbox.Size = New System.Drawing.Size(222, 22)
        Me.menuDeleteInbox.Text = "Delete"
        '
        'menuDeleteAllInbox
        '
        Me.menuDeleteAllInbox.Name = "menuDeleteAllInbox"
        Me.menuDeleteAllInbox.Size = New System.Drawing.Size(222, 22)
        Me.menuDeleteAllInbox.Text = "Delete All"
        '
        'menuAddtoContactInbox
        '
        Me.menuAddtoContactInbox.Name = "menuAddtoContactInbox"
        Me.menuAddtoContactInbox.Size = New System.Drawing.Size(222, 22)
        Me.menuAddtoContactInbox.Text = "Add to contact"
        '
        'ManualUnsubToolStripMenuItem
        '
        Me.ManualUnsubToolStripMenuItem.Name = "ManualUnsubToolStripMenuItem"
        Me.ManualUnsubToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ManualUnsubToolStripMenuItem.Text = "Manual Unsub"
        '
        'CopyMobileNumberToolStripMenuItem
        '
        Me.CopyMobileNumberToolStripMenuItem.Name = "CopyMobileNumberToolStripMenuItem"
        Me.CopyMobileNumberToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CopyMobileNumberToolStripMenuItem.Text = "Copy Mobile Number"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.pbarImportOutbox)
        Me.TabPage3.Controls.Add(Me.btnImportOutbox)
        Me.TabPage3.Controls.Add(Me.btnPause)
        Me.TabPage3.Controls.Add(Me.chkPauseOutbox)
        Me.TabPage3.Controls.Add(Me.BindingNavigatorOutbox)
        Me.TabPage3.Controls.Add(Me.dgOutbox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(759, 467)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Outbox"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'pbarImportOutbox
        '
        Me.pbarImportOutbox.Location = New System.Drawing.Point(160, 446)
        Me.pbarImportOutbox.Name = "pbarImportOutbox"
        Me.pbarImportOutbox.Size = New System.Drawing.Size(418, 10)
        Me.pbarImportOutbox.TabIndex = 18
        Me.pbarImportOutbox.Visible = False
        '
        'btnImportOutbox
        '
        Me.btnImportOutbox.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportOutbox.Location = New System.Drawing.Point(582, 437)
        Me.btnImportOutbox.Name = "btnImportOutbox"
        Me.btnImportOutbox.Size = New System.Drawing.Size(157, 30)
        Me.btnImportOutbox.TabIndex = 7
        Me.btnImportOutbox.Text = "Import Outbox"
        Me.btnImportOutbox.UseVisualStyleBackColor = True
        '
        'btnPause
        '
        Me.btnPause.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Location = New System.Drawing.Point(0, 436)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(157, 30)
        Me.btnPause.TabIndex = 6
        Me.btnPause.Text = "Pause Send"
        Me.btnPause.UseVisualStyleBackColor = True
        '
        'chkPauseOutbox
        '
        Me.chkPauseOutbox.AutoSize = True
        Me.chkPauseOutbox.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPauseOutbox.ForeColor = System.Drawing.Color.Red
        Me.chkPauseOutbox.Location = New System.Drawing.Point(3, 440)
        Me.chkPauseOutbox.Name = "chkPauseOutbox"
        Me.chkPauseOutbox.Size = New System.Drawing.Size(195, 24)
        Me.chkPauseOutbox.TabIndex = 5
        Me.chkPauseOutbox.Text = "PAUSE OUTBOX SENDING"
        Me.chkPauseOutbox.UseVisualStyleBackColor = True
        Me.chkPauseOutbox.Visible = False
        '
        'BindingNavigatorOutbox
        '
        Me.BindingNavigatorOutbox.AddNewItem = Me.ToolStripButton1
        Me.BindingNavigatorOutbox.BindingSource = Me.BindingSourceOutbox
        Me.BindingNavigatorOutbox.CountItem = Me.ToolStripLabel1
        Me.BindingNavigatorOutbox.DeleteItem = Me.ToolStripButton2
        Me.BindingNavigatorOutbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripOutbox, Me.ToolStripLabel6, Me.txtSearchOutbox})
        Me.BindingNavigatorOutbox.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorOutbox.MoveFirstItem = Me.ToolStripButton3
        Me.BindingNavigatorOutbox.MoveLastItem = Me.ToolStripButton6
        Me.BindingNavigatorOutbox.MoveNextItem = Me.ToolStripButton5
        Me.BindingNavigatorOutbox.MovePreviousItem = Me.ToolStripButton4
        Me.BindingNavigatorOutbox.Name = "BindingNavigatorOutbox"
        Me.BindingNavigatorOutbox.PositionItem = Me.ToolStripTextBox1
        Me.BindingNavigatorOutbox.Size = New System.Drawing.Size(759, 25)
        Me.BindingNavigatorOutbox.TabIndex = 4
        Me.BindingNavigatorOutbox.Text = "BindingNavigator1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Add new"
        Me.ToolStripButton1.Visible = False
        '
        'BindingSourceOutbox
        '
        Me.BindingSourceOutbox.DataMember = "qOutbox"
        Me.BindingSourceOutbox.DataSource = Me.DsSMSbox
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "of {0}"
        Me.ToolStripLabel1.ToolTipText = "Total number of items"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Delete"
        Me.ToolStripButton2.Visible = False
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Move first"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Move previous"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "Position"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "Current position"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Move next"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Move last"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripOutbox
        '
        Me.ToolStripOutbox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripOutbox.Name = "ToolStripOutbox"
        Me.ToolStripOutbox.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel6.Text = "Search"
        '
        'txtSearchOutbox
        '
        Me.txtSearchOutbox.Name = "txtSearchOutbox"
        Me.txtSearchOutbox.Size = New System.Drawing.Size(100, 25)
        '
        'dgOutbox
        '
        Me.dgOutbox.AllowUserToAddRows = False
        Me.dgOutbox.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgOutbox.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgOutbox.AutoGenerateColumns = False
        Me.dgOutbox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOutbox.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinOutboxIDDataGridViewTextBoxColumn, Me.FdtOutboxDateDataGridViewTextBoxColumn, Me.FstOutboxTimeDataGridViewTextBoxColumn, Me.FstMobileNoDataGridViewTextBoxColumn1, Me.FstContactNameDataGridViewTextBoxColumn1, Me.FstGroupCodeDataGridViewTextBoxColumn1, Me.FstMessageDataGridViewTextBoxColumn1, Me.FinStatusDataGridViewTextBoxColumn, Me.FinMessageIDDataGridViewTextBoxColumn, Me.FblReadDataGridViewCheckBoxColumn1, Me.FstOutboxRefDataGridViewTextBoxColumn, Me.FstStatusDataGridViewTextBoxColumn})
        Me.dgOutbox.ContextMenuStrip = Me.smsOutbox
        Me.dgOutbox.DataSource = Me.BindingSourceOutbox
        Me.dgOutbox.Location = New System.Drawing.Point(0, 26)
        Me.dgOutbox.Name = "dgOutbox"
        Me.dgOutbox.ReadOnly = True
        Me.dgOutbox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOutbox.Size = New System.Drawing.Size(742, 408)
        Me.dgOutbox.TabIndex = 0
        '
        'FinOutboxIDDataGridViewTextBoxColumn
        '
        Me.FinOutboxIDDataGridViewTextBoxColumn.DataPropertyName = "finOutboxID"
        Me.FinOutboxIDDataGridViewTextBoxColumn.HeaderText = "finOutboxID"
        Me.FinOutboxIDDataGridViewTextBoxColumn.Name = "FinOutboxIDDataGridViewTextBoxColumn"
        Me.FinOutboxIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinOutboxIDDataGridViewTextBoxColumn.Visible = False
        '
        'FdtOutboxDateDataGridViewTextBoxColumn
        '
        Me.FdtOutboxDateDataGridViewTextBoxColumn.DataPropertyName = "fdtOutboxDate"
        Me.FdtOutboxDateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.FdtOutboxDateDataGridViewTextBoxColumn.Name = "FdtOutboxDateDataGridViewTextBoxColumn"
        Me.FdtOutboxDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.FdtOutboxDateDataGridViewTextBoxColumn.Width = 80
        '
        'FstOutboxTimeDataGridViewTextBoxColumn
        '
        Me.FstOutboxTimeDataGridViewTextBoxColumn.DataPropertyName = "fstOutboxTime"
        Me.FstOutboxTimeDataGridViewTextBoxColumn.HeaderText = "Time"
        Me.FstOutboxTimeDataGridViewTextBoxColumn.Name = "FstOutboxTimeDataGridViewTextBoxColumn"
        Me.FstOutboxTimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstOutboxTimeDataGridViewTextBoxColumn.Width = 70
        '
        'FstMobileNoDataGridViewTextBoxColumn1
        '
        Me.FstMobileNoDataGridViewTextBoxColumn1.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn1.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn1.Name = "FstMobileNoDataGridViewTextBoxColumn1"
        Me.FstMobileNoDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn1.Width = 120
        '
        'FstContactNameDataGridViewTextBoxColumn1
        '
        Me.FstContactNameDataGridViewTextBoxColumn1.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn1.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn1.Name = "FstContactNameDataGridViewTextBoxColumn1"
        Me.FstContactNameDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn1.Width = 150
        '
        'FstGroupCodeDataGridViewTextBoxColumn1
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn1.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn1.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn1.Name = "FstGroupCodeDataGridViewTextBoxColumn1"
        Me.FstGroupCodeDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'FstMessageDataGridViewTextBoxColumn1
        '
        Me.FstMessageDataGridViewTextBoxColumn1.DataPropertyName = "fstMessage"
        Me.FstMessageDataGridViewTextBoxColumn1.HeaderText = "Message"
        Me.FstMessageDataGridViewTextBoxColumn1.Name = "FstMessageDataGridViewTextBoxColumn1"
        Me.FstMessageDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FstMessageDataGridViewTextBoxColumn1.Width = 300
        '
        'FinStatusDataGridViewTextBoxColumn
        '
        Me.FinStatusDataGridViewTextBoxColumn.DataPropertyName = "finStatus"
        Me.FinStatusDataGridViewTextBoxColumn.HeaderText = "finStatus"
        Me.FinStatusDataGridViewTextBoxColumn.Name = "FinStatusDataGridViewTextBoxColumn"
        Me.FinStatusDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinStatusDataGridViewTextBoxColumn.Visible = False
        '
        'FinMessageIDDataGridViewTextBoxColumn
        '
        Me.FinMessageIDDataGridViewTextBoxColumn.DataPropertyName = "finMessageID"
        Me.FinMessageIDDataGridViewTextBoxColumn.HeaderText = "finMessageID"
        Me.FinMessageIDDataGridViewTextBoxColumn.Name = "FinMessageIDDataGridViewTextBoxColumn"
        Me.FinMessageIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinMessageIDDataGridViewTextBoxColumn.Visible = False
        '
        'FblReadDataGridViewCheckBoxColumn1
        '
        Me.FblReadDataGridViewCheckBoxColumn1.DataPropertyName = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn1.HeaderText = "fblRead"
        Me.FblReadDataGridViewCheckBoxColumn1.Name = "FblReadDataGridViewCheckBoxColumn1"
        Me.FblReadDataGridViewCheckBoxColumn1.ReadOnly = True
        Me.FblReadDataGridViewCheckBoxColumn1.Visible = False
        '
        'FstOutboxRefDataGridViewTextBoxColumn
        '
        Me.FstOutboxRefDataGridViewTextBoxColumn.DataPropertyName = "fstOutboxRef"
        Me.FstOutboxRefDataGridViewTextBoxColumn.HeaderText = "fstOutboxRef"
        Me.FstOutboxRefDataGridViewTextBoxColumn.Name = "FstOutboxRefDataGridViewTextBoxColumn"
        Me.FstOutboxRefDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstOutboxRefDataGridViewTextBoxColumn.Visible = False
        '
        'FstStatusDataGridViewTextBoxColumn
        '
        Me.FstStatusDataGridViewTextBoxColumn.DataPropertyName = "fstStatus"
        Me.FstStatusDataGridViewTextBoxColumn.HeaderText = "Status"
        Me.FstStatusDataGridViewTextBoxColumn.Name = "FstStatusDataGridViewTextBoxColumn"
        Me.FstStatusDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstStatusDataGridViewTextBoxColumn.Visible = False
        '
        'smsOutbox
        '
        Me.smsOutbox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOutboxDelete, Me.mnuOutboxDeleteAll, Me.CopyMobileNumberToolStripMenuItem2})
        Me.smsOutbox.Name = "smsOutbox"
        Me.smsOutbox.Size = New System.Drawing.Size(190, 70)
        '
        'mnuOutboxDelete
        '
        Me.mnuOutboxDelete.Name = "mnuOutboxDelete"
        Me.mnuOutboxDelete.Size = New System.Drawing.Size(189, 22)
        Me.mnuOutboxDelete.Text = "Delete"
        '
        'mnuOutboxDeleteAll
        '
        Me.mnuOutboxDeleteAll.Name = "mnuOutboxDeleteAll"
        Me.mnuOutboxDeleteAll.Size = New System.Drawing.Size(189, 22)
        Me.mnuOutboxDeleteAll.Text = "Delete All"
        '
        'CopyMobileNumberToolStripMenuItem2
        '
        Me.CopyMobileNumberToolStripMenuItem2.Name = "CopyMobileNumberToolStripMenuItem2"
        Me.CopyMobileNumberToolStripMenuItem2.Size = New System.Drawing.Size(189, 22)
        Me.CopyMobileNumberToolStripMenuItem2.Text = "Copy Mobile Number"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.BindingNavigatorSent)
        Me.TabPage4.Controls.Add(Me.dgSent)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(759, 467)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Sent"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'BindingNavigatorSent
        '
        Me.BindingNavigatorSent.AddNewItem = Me.ToolStripButton7
        Me.BindingNavigatorSent.BindingSource = Me.BindingSourceSent
        Me.BindingNavigatorSent.CountItem = Me.ToolStripLabel2
        Me.BindingNavigatorSent.DeleteItem = Me.ToolStripButton8
        Me.BindingNavigatorSent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripSeparator4, Me.ToolStripTextBox2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripButton11, Me.ToolStripButton12, Me.ToolStripSeparator6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSent, Me.ToolStripLabel7, Me.txtSearchSent})
        Me.BindingNavigatorSent.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorSent.MoveFirstItem = Me.ToolStripButton9
        Me.BindingNavigatorSent.MoveLastItem = Me.ToolStripButton12
        Me.BindingNavigatorSent.MoveNextItem = Me.ToolStripButton11
        Me.BindingNavigatorSent.MovePreviousItem = Me.ToolStripButton10
        Me.BindingNavigatorSent.Name = "BindingNavigatorSent"
        Me.BindingNavigatorSent.PositionItem = Me.ToolStripTextBox2
        Me.BindingNavigatorSent.Size = New System.Drawing.Size(759, 25)
        Me.BindingNavigatorSent.TabIndex = 5
        Me.BindingNavigatorSent.Text = "BindingNavigator1"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "Add new"
        Me.ToolStripButton7.Visible = False
        '
        'BindingSourceSent
        '
        Me.BindingSourceSent.DataMember = "qSent"
        Me.BindingSourceSent.DataSource = Me.DsSMSbox
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel2.Text = "of {0}"
        Me.ToolStripLabel2.ToolTipText = "Total number of items"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "Delete"
        Me.ToolStripButton8.Visible = False
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "Move first"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "Move previous"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.AccessibleName = "Position"
        Me.ToolStripTextBox2.AutoSize = False
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox2.Text = "0"
        Me.ToolStripTextBox2.ToolTipText = "Current position"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "Move next"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "Move last"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSent
        '
        Me.ToolStripSent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripSent.Name = "ToolStripSent"
        Me.ToolStripSent.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel7.Text = "Search"
        '
        'txtSearchSent
        '
        Me.txtSearchSent.Name = "txtSearchSent"
        Me.txtSearchSent.Size = New System.Drawing.Size(100, 25)
        '
        'dgSent
        '
        Me.dgSent.AllowUserToAddRows = False
        Me.dgSent.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgSent.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgSent.AutoGenerateColumns = False
        Me.dgSent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSent.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinSentIDDataGridViewTextBoxColumn, Me.FdtSentDateDataGridViewTextBoxColumn, Me.FstSentTimeDataGridViewTextBoxColumn, Me.FstMobileNoDataGridViewTextBoxColumn2, Me.FstContactNameDataGridViewTextBoxColumn2, Me.FstGroupCodeDataGridViewTextBoxColumn2, Me.FstMessageDataGridViewTextBoxColumn2})
        Me.dgSent.ContextMenuStrip = Me.smsSent
        Me.dgSent.DataSource = Me.BindingSourceSent
        Me.dgSent.Location = New System.Drawing.Point(0, 26)
        Me.dgSent.Name = "dgSent"
        Me.dgSent.ReadOnly = True
        Me.dgSent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSent.Size = New System.Drawing.Size(742, 438)
        Me.dgSent.TabIndex = 0
        '
        'FinSentIDDataGridViewTextBoxColumn
        '
        Me.FinSentIDDataGridViewTextBoxColumn.DataPropertyName = "finSentID"
        Me.FinSentIDDataGridViewTextBoxColumn.HeaderText = "finSentID"
        Me.FinSentIDDataGridViewTextBoxColumn.Name = "FinSentIDDataGridViewTextBoxColumn"
        Me.FinSentIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinSentIDDataGridViewTextBoxColumn.Visible = False
        '
        'FdtSentDateDataGridViewTextBoxColumn
        '
        Me.FdtSentDateDataGridViewTextBoxColumn.DataPropertyName = "fdtSentDate"
        Me.FdtSentDateDataGridViewTextBoxColumn.HeaderText = "Date"
        Me.FdtSentDateDataGridViewTextBoxColumn.Name = "FdtSentDateDataGridViewTextBoxColumn"
        Me.FdtSentDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.FdtSentDateDataGridViewTextBoxColumn.Width = 80
        '
        'FstSentTimeDataGridViewTextBoxColumn
        '
        Me.FstSentTimeDataGridViewTextBoxColumn.DataPropertyName = "fstSentTime"
        Me.FstSentTimeDataGridViewTextBoxColumn.HeaderText = "Time"
        Me.FstSentTimeDataGridViewTextBoxColumn.Name = "FstSentTimeDataGridViewTextBoxColumn"
        Me.FstSentTimeDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstSentTimeDataGridViewTextBoxColumn.Width = 70
        '
        'FstMobileNoDataGridViewTextBoxColumn2
        '
        Me.FstMobileNoDataGridViewTextBoxColumn2.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn2.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn2.Name = "FstMobileNoDataGridViewTextBoxColumn2"
        Me.FstMobileNoDataGridViewTextBoxColumn2.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn2.Width = 120
        '
        'FstContactNameDataGridViewTextBoxColumn2
        '
        Me.FstContactNameDataGridViewTextBoxColumn2.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn2.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn2.Name = "FstContactNameDataGridViewTextBoxColumn2"
        Me.FstContactNameDataGridViewTextBoxColumn2.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn2.Width = 150
        '
        'FstGroupCodeDataGridViewTextBoxColumn2
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn2.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn2.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn2.Name = "FstGroupCodeDataGridViewTextBoxColumn2"
        Me.FstGroupCodeDataGridViewTextBoxColumn2.ReadOnly = True
        '
        'FstMessageDataGridViewTextBoxColumn2
        '
        Me.FstMessageDataGridViewTextBoxColumn2.DataPropertyName = "fstMessage"
        Me.FstMessageDataGridViewTextBoxColumn2.HeaderText = "Message"
        Me.FstMessageDataGridViewTextBoxColumn2.Name = "FstMessageDataGridViewTextBoxColumn2"
        Me.FstMessageDataGridViewTextBoxColumn2.ReadOnly = True
        Me.FstMessageDataGridViewTextBoxColumn2.Width = 300
        '
        'smsSent
        '
        Me.smsSent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSentResend, Me.mnuSentForward, Me.mnuSentDelete, Me.mnuSentDeleteAll, Me.mnuSentAddContact, Me.CopyMobileNumberToolStripMenuItem1})
        Me.smsSent.Name = "smsSent"
        Me.smsSent.Size = New System.Drawing.Size(190, 136)
        '
        'mnuSentResend
        '
        Me.mnuSentResend.Name = "mnuSentResend"
        Me.mnuSentResend.Size = New System.Drawing.Size(189, 22)
        Me.mnuSentResend.Text = "Resend"
        '
        'mnuSentForward
        '
        Me.mnuSentForward.Name = "mnuSentForward"
        Me.mnuSentForward.Size = New System.Drawing.Size(189, 22)
        Me.mnuSentForward.Text = "Forward"
        '
        'mnuSentDelete
        '
        Me.mnuSentDelete.Name = "mnuSentDelete"
        Me.mnuSentDelete.Size = New System.Drawing.Size(189, 22)
        Me.mnuSentDelete.Text = "Delete"
        '
        'mnuSentDeleteAll
        '
        Me.mnuSentDeleteAll.Name = "mnuSentDeleteAll"
        Me.mnuSentDeleteAll.Size = New System.Drawing.Size(189, 22)
        Me.mnuSentDeleteAll.Text = "Delete All"
        '
        'mnuSentAddContact
        '
        Me.mnuSentAddContact.Name = "mnuSentAddContact"
        Me.mnuSentAddContact.Size = New System.Drawing.Size(189, 22)
        Me.mnuSentAddContact.Text = "Add to contact"
        '
        'CopyMobileNumberToolStripMenuItem1
        '
        Me.CopyMobileNumberToolStripMenuItem1.Name = "CopyMobileNumberToolStripMenuItem1"
        Me.CopyMobileNumberToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.CopyMobileNumberToolStripMenuItem1.Text = "Copy Mobile Number"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.BindingNavigatorFailed)
        Me.TabPage5.Controls.Add(Me.dgFailed)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(759, 467)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Failed"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'BindingNavigatorFailed
        '
        Me.BindingNavigatorFailed.AddNewItem = Me.ToolStripButton13
        Me.BindingNavigatorFailed.BindingSource = Me.BindingSourceFailed
        Me.BindingNavigatorFailed.CountItem = Me.ToolStripLabel3
        Me.BindingNavigatorFailed.DeleteItem = Me.ToolStripButton14
        Me.BindingNavigatorFailed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripSeparator7, Me.ToolStripTextBox3, Me.ToolStripLabel3, Me.ToolStripSeparator8, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripSeparator9, Me.ToolStripButton13, Me.ToolStripButton14, Me.ToolStripFailed, Me.ToolStripLabel8, Me.txtSearchFailed})
        Me.BindingNavigatorFailed.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorFailed.MoveFirstItem = Me.ToolStripButton15
        Me.BindingNavigatorFailed.MoveLastItem = Me.ToolStripButton18
        Me.BindingNavigatorFailed.MoveNextItem = Me.ToolStripButton17
        Me.BindingNavigatorFailed.MovePreviousItem = Me.ToolStripButton16
        Me.BindingNavigatorFailed.Name = "BindingNavigatorFailed"
        Me.BindingNavigatorFailed.PositionItem = Me.ToolStripTextBox3
        Me.BindingNavigatorFailed.Size = New System.Drawing.Size(759, 25)
        Me.BindingNavigatorFailed.TabIndex = 6
        Me.BindingNavigatorFailed.Text = "BindingNavigator1"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "Add new"
        Me.ToolStripButton13.Visible = False
        '
        'BindingSourceFailed
        '
        Me.BindingSourceFailed.DataMember = "qFailed"
        Me.BindingSourceFailed.DataSource = Me.DsSMSbox
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel3.Text = "of {0}"
        Me.ToolStripLabel3.ToolTipText = "Total number of items"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "Delete"
        Me.ToolStripButton14.Visible = False
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "Move first"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "Move previous"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.AccessibleName = "Position"
        Me.ToolStripTextBox3.AutoSize = False
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox3.Text = "0"
        Me.ToolStripTextBox3.ToolTipText = "Current position"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "Move next"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton18.Text = "Move last"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripFailed
        '
        Me.ToolStripFailed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripFailed.Name = "ToolStripFailed"
        Me.ToolStripFailed.Size = New System.Drawing.Size(0, 22)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel8.Text = "Search"
        '
        'txtSearchFailed
        '
        Me.txtSearchFailed.Name = "txtSearchFailed"
        Me.txtSearchFailed.Size = New System.Drawing.Size(100, 25)
        '
        'dgFailed
        '
        Me.dgFailed.AllowUserToAddRows = False
        Me.dgFailed.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgFailed.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgFailed.AutoGenerateColumns = False
        Me.dgFailed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFailed.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinOutboxIDDataGridViewTextBoxColumn1, Me.FdtOutboxDateDataGridViewTextBoxColumn1, Me.FstOutboxTimeDataGridViewTextBoxColumn1, Me.FstMobileNoDataGridViewTextBoxColumn3, Me.FstContactNameDataGridViewTextBoxColumn3, Me.FstGroupCodeDataGridViewTextBoxColumn3, Me.FstMessageDataGridViewTextBoxColumn3, Me.fblRetry, Me.FblReadDataGridViewCheckBoxColumn2, Me.FstExceptionMsgDataGridViewTextBoxColumn})
        Me.dgFailed.ContextMenuStrip = Me.SMSFailed
        Me.dgFailed.DataSource = Me.BindingSourceFailed
        Me.dgFailed.Location = New System.Drawing.Point(0, 27)
        Me.dgFailed.Name = "dgFailed"
        Me.dgFailed.ReadOnly = True
        Me.dgFailed.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFailed.Size = New System.Drawing.Size(742, 437)
        Me.dgFailed.TabIndex = 0
        '
        'FinOutboxIDDataGridViewTextBoxColumn1
        '
        Me.FinOutboxIDDataGridViewTextBoxColumn1.DataPropertyName = "finOutboxID"
        Me.FinOutboxIDDataGridViewTextBoxColumn1.HeaderText = "finOutboxID"
        Me.FinOutboxIDDataGridViewTextBoxColumn1.Name = "FinOutboxIDDataGridViewTextBoxColumn1"
        Me.FinOutboxIDDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FinOutboxIDDataGridViewTextBoxColumn1.Visible = False
        '
        'FdtOutboxDateDataGridViewTextBoxColumn1
        '
        Me.FdtOutboxDateDataGridViewTextBoxColumn1.DataPropertyName = "fdtOutboxDate"
        Me.FdtOutboxDateDataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.FdtOutboxDateDataGridViewTextBoxColumn1.Name = "FdtOutboxDateDataGridViewTextBoxColumn1"
        Me.FdtOutboxDateDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FdtOutboxDateDataGridViewTextBoxColumn1.Width = 80
        '
        'FstOutboxTimeDataGridViewTextBoxColumn1
        '
        Me.FstOutboxTimeDataGridViewTextBoxColumn1.DataPropertyName = "fstOutboxTime"
        Me.FstOutboxTimeDataGridViewTextBoxColumn1.HeaderText = "Time"
        Me.FstOutboxTimeDataGridViewTextBoxColumn1.Name = "FstOutboxTimeDataGridViewTextBoxColumn1"
        Me.FstOutboxTimeDataGridViewTextBoxColumn1.ReadOnly = True
        Me.FstOutboxTimeDataGridViewTextBoxColumn1.Width = 70
        '
        'FstMobileNoDataGridViewTextBoxColumn3
        '
        Me.FstMobileNoDataGridViewTextBoxColumn3.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn3.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn3.Name = "FstMobileNoDataGridViewTextBoxColumn3"
    End Sub

End Class
