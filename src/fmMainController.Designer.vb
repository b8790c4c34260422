<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmMainController
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMainController))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabMaintenance = New System.Windows.Forms.TabPage()
        Me.VariablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InternalContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList32x32 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboServer = New System.Windows.Forms.ComboBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtTeldaRelUserID = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtTeldaRelpassword = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtTeldaRelSenderID = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtSenderIDpwd = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtProxy = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtNetUserName = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtNetPassword = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.btnConnectServer = New System.Windows.Forms.Button()
        Me.btnDisconnectServer = New System.Windows.Forms.Button()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.txtUSSDCommand = New System.Windows.Forms.TextBox()
        Me.cmdUSSD = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtUnsubReplyText = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtAutoPauseTime = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtBirthdaySMSText = New System.Windows.Forms.TextBox()
        Me.txtBirthdaySMStime = New System.Windows.Forms.TextBox()
        Me.btnTodayBD = New System.Windows.Forms.Button()
        Me.btnThisMonthBD = New System.Windows.Forms.Button()
        Me.btnNextMonthBD = New System.Windows.Forms.Button()
        Me.txtUnsubcode = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtAutoResponseText = New System.Windows.Forms.TextBox()
        Me.chkAutoResponse = New System.Windows.Forms.CheckBox()
        Me.txtPrefixNumber = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.lblIMSI = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblOwnNum = New System.Windows.Forms.Label()
        Me.lblBattery = New System.Windows.Forms.Label()
        Me.lblIMEI = New System.Windows.Forms.Label()
        Me.lblRevision = New System.Windows.Forms.Label()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblManufacturer = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.lblNetwork = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.prbSignal = New System.Windows.Forms.ProgressBar()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.grpOtherSettings = New System.Windows.Forms.GroupBox()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.chkDisableCheckPIN = New System.Windows.Forms.CheckBox()
        Me.chkIncomingCall = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTimeout = New System.Windows.Forms.TextBox()
        Me.txtSendRetry = New System.Windows.Forms.TextBox()
        Me.txtSendDelay = New System.Windows.Forms.TextBox()
        Me.txtSMSC = New System.Windows.Forms.TextBox()
        Me.txtPIN = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grpPortSettings = New System.Windows.Forms.GroupBox()
        Me.cboFlowControl = New System.Windows.Forms.ComboBox()
        Me.cboStopBits = New System.Windows.Forms.ComboBox()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboDataBits = New System.Windows.Forms.ComboBox()
        Me.cboBaudRate = New System.Windows.Forms.ComboBox()
        Me.cboPort = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GroupsAndContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VariablesAndAutoreplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnsubscribedContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralAutoreplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoRegistrationCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabSMSbox = New System.Windows.Forms.TabPage()
        Me.txtSMSContent = New System.Windows.Forms.RichTextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.menuCopyPaste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.btnExportFinalList = New System.Windows.Forms.Button()
        Me.cboEncoding = New System.Windows.Forms.ComboBox()
        Me.lblGrossCount = New System.Windows.Forms.Label()
        Me.pBarFinaList = New System.Windows.Forms.ProgressBar()
        Me.chkCheckUnsub = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblFinalCount = New System.Windows.Forms.Label()
        Me.oBar = New System.Windows.Forms.ProgressBar()
        Me.chkAlert = New System.Windows.Forms.CheckBox()
        Me.cboContactVar = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkClearScreen = New System.Windows.Forms.CheckBox()
        Me.cboSMStemplate = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnClearFinal = New System.Windows.Forms.Button()
        Me.btnToFinal = New System.Windows.Forms.Button()
        Me.lstBoxFinal = New System.Windows.Forms.ListBox()
        Me.btnClearGroup = New System.Windows.Forms.Button()
        Me.btnClearMobileNo = New System.Windows.Forms.Button()
        Me.groupboxRepeatingJob = New System.Windows.Forms.GroupBox()
        Me.groupboxDateTime = New System.Windows.Forms.GroupBox()
        Me.chkSchedule = New System.Windows.Forms.CheckBox()
        Me.lblTextInfo = New System.Windows.Forms.Label()
        Me.lstBox = New System.Windows.Forms.ListBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnGroupList = New System.Windows.Forms.Button()
        Me.txtContents = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnContactList = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtToMobileNo = New System.Windows.Forms.RichTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboRepeatingStartDateTime = New System.Windows.Forms.DateTimePicker()
        Me.txtRepeatingTimes = New System.Windows.Forms.TextBox()
        Me.cboRepeatingJob = New System.Windows.Forms.ComboBox()
        Me.cboCustomSendDate = New System.Windows.Forms.DateTimePicker()
        Me.cboTime2Send = New System.Windows.Forms.ComboBox()
        Me.cboDay2Send = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtValidity = New System.Windows.Forms.TextBox()
        Me.cboValidity = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboLongMsg = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.BindingNavigatorInbox = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.dgInbox = New System.Windows.Forms.DataGridView()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingSourceInbox = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripInbox = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchInbox = New System.Windows.Forms.ToolStripTextBox()
        Me.DsSMSbox = New TeldaRel.dsSMSbox()
        Me.FinInboxIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtInboxDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstInboxTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMessageDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblReadDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FinConcatInIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SMSinbox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuReplyInbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuReplyWithContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuForwardInbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDeleteInbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDeleteAllInbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddtoContactInbox = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualUnsubToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMobileNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pbarImportOutbox = New System.Windows.Forms.ProgressBar()
        Me.btnImportOutbox = New System.Windows.Forms.Button()
        Me.btnPause = New System.Windows.Forms.Button()
        Me.chkPauseOutbox = New System.Windows.Forms.CheckBox()
        Me.BindingNavigatorOutbox = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.dgOutbox = New System.Windows.Forms.DataGridView()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingSourceOutbox = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripOutbox = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchOutbox = New System.Windows.Forms.ToolStripTextBox()
        Me.FinOutboxIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtOutboxDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstOutboxTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMessageDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinStatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinMessageIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblReadDataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FstOutboxRefDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstStatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.smsOutbox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOutboxDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOutboxDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMobileNumberToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingNavigatorSent = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.dgSent = New System.Windows.Forms.DataGridView()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.BindingSourceSent = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSent = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchSent = New System.Windows.Forms.ToolStripTextBox()
        Me.FinSentIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtSentDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstSentTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMessageDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.smsSent = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSentResend = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSentForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSentDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSentDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSentAddContact = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMobileNumberToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingNavigatorFailed = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.dgFailed = New System.Windows.Forms.DataGridView()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.BindingSourceFailed = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripFailed = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchFailed = New System.Windows.Forms.ToolStripTextBox()
        Me.FinOutboxIDDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtOutboxDateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstOutboxTimeDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMessageDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fblRetry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblReadDataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FstExceptionMsgDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SMSFailed = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuFailedResend = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFailedResendAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFailedForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFailedDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFailedDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuFailedAddContact = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMobileNumberToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingNavigatorSCD = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.dgScheduled = New System.Windows.Forms.DataGridView()
        Me.ToolStripButton19 = New System.Windows.Forms.ToolStripButton()
        Me.BindingSourceScheduled = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton22 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton23 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripScd = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearchScheduled = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton()
        Me.finOutboxSCDid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtOutboxScdDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstOutboxScdTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMessageDataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SMSScheduled = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuScheduledReschedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuScheduledDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuScheduledDeleteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllExpiredJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllExpiredJobsForTodayOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllTodaysScheduleincludeExpiredJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllTodaysScheduleExcludeTodaysExpiredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllTodaysExpiredScheduleOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllTomorrowsScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllThisMonthsScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendOutAllExpiredJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMobileNumberToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtContents2 = New System.Windows.Forms.RichTextBox()
        Me.lstBoxFinal2 = New System.Windows.Forms.ListBox()
        Me.btnAddContact = New System.Windows.Forms.Button()
        Me.cmbGroupCode = New System.Windows.Forms.CheckedListBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.btnSubmit2 = New System.Windows.Forms.Button()
        Me.cbo2ndReminder2 = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cbo1stReminder2 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.cboSMSTemplate2 = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.cboRenewalDate = New System.Windows.Forms.DateTimePicker()
        Me.btnReset2 = New System.Windows.Forms.Button()
        Me.btnSearch2 = New System.Windows.Forms.Button()
        Me.txtToMobileNo2 = New System.Windows.Forms.RichTextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.btnSubmit1 = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cbo2ndReminder1 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cbo1stReminder1 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cboSMSTemplate1 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cboFirstMeetDate = New System.Windows.Forms.DateTimePicker()
        Me.btnReset1 = New System.Windows.Forms.Button()
        Me.btnSearch1 = New System.Windows.Forms.Button()
        Me.txtToMobileNo1 = New System.Windows.Forms.RichTextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tabExim = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.pBarContacts = New System.Windows.Forms.ProgressBar()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.chkCSV = New System.Windows.Forms.CheckBox()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnFolderList = New System.Windows.Forms.Button()
        Me.txtCSVFolder = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboWhat2Export = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtCSVFile = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btmOpenFile = New System.Windows.Forms.Button()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.txtRealSN = New System.Windows.Forms.TextBox()
        Me.btnReg = New System.Windows.Forms.Button()
        Me.txtSerialNumber = New System.Windows.Forms.TextBox()
        Me.lblReg = New System.Windows.Forms.Label()
        Me.txtAbout = New System.Windows.Forms.RichTextBox()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrSMSBox = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSendBox = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSchedule = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.tmrReadInbox = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.QInboxTableAdapter = New TeldaRel.dsSMSboxTableAdapters.qInboxTableAdapter()
        Me.QOutboxTableAdapter = New TeldaRel.dsSMSboxTableAdapters.qOutboxTableAdapter()
        Me.QSentTableAdapter = New TeldaRel.dsSMSboxTableAdapters.qSentTableAdapter()
        Me.QFailedTableAdapter = New TeldaRel.dsSMSboxTableAdapters.qFailedTableAdapter()
        Me.QOutboxSCDTableAdapter = New TeldaRel.dsSMSboxTableAdapters.qOutboxSCDTableAdapter()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.tabMaintenance.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.grpOtherSettings.SuspendLayout()
        Me.grpPortSettings.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tabSMSbox.SuspendLayout()
        Me.menuCopyPaste.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.groupboxRepeatingJob.SuspendLayout()
        Me.groupboxDateTime.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.BindingNavigatorInbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigatorInbox.SuspendLayout()
        CType(Me.BindingSourceInbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSMSbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgInbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SMSinbox.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.BindingNavigatorOutbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigatorOutbox.SuspendLayout()
        CType(Me.BindingSourceOutbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgOutbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.smsOutbox.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.BindingNavigatorSent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigatorSent.SuspendLayout()
        CType(Me.BindingSourceSent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.smsSent.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.BindingNavigatorFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigatorFailed.SuspendLayout()
        CType(Me.BindingSourceFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SMSFailed.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.BindingNavigatorSCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigatorSCD.SuspendLayout()
        CType(Me.BindingSourceScheduled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgScheduled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SMSScheduled.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.tabExim.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabMaintenance)
        Me.TabControl1.Controls.Add(Me.tabSMSbox)
        Me.TabControl1.Controls.Add(Me.tabExim)
        Me.TabControl1.Controls.Add(Me.tabAbout)
        Me.TabControl1.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ImageList = Me.ImageList
        Me.TabControl1.Location = New System.Drawing.Point(4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(774, 634)
        Me.TabControl1.TabIndex = 0
        '
        'tabMaintenance
        '
        Me.tabMaintenance.Controls.Add(Me.GroupBox3)
        Me.tabMaintenance.Controls.Add(Me.GroupBox21)
        Me.tabMaintenance.Controls.Add(Me.GroupBox2)
        Me.tabMaintenance.Controls.Add(Me.btnExit)
        Me.tabMaintenance.Controls.Add(Me.btnSave)
        Me.tabMaintenance.Controls.Add(Me.btnDisconnect)
        Me.tabMaintenance.Controls.Add(Me.btnConnect)
        Me.tabMaintenance.Controls.Add(Me.GroupBox13)
        Me.tabMaintenance.Controls.Add(Me.GroupBox12)
        Me.tabMaintenance.Controls.Add(Me.grpOtherSettings)
        Me.tabMaintenance.Controls.Add(Me.grpPortSettings)
        Me.tabMaintenance.Controls.Add(Me.MenuStrip1)
        Me.tabMaintenance.ImageIndex = 0
        Me.tabMaintenance.Location = New System.Drawing.Point(4, 58)
        Me.tabMaintenance.Name = "tabMaintenance"
        Me.tabMaintenance.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMaintenance.Size = New System.Drawing.Size(766, 572)
        Me.tabMaintenance.TabIndex = 1
        Me.tabMaintenance.Text = "Settings"
        Me.tabMaintenance.UseVisualStyleBackColor = True
        '
        'InternalContactsToolStripMenuItem
        '
        Me.InternalContactsToolStripMenuItem.Name = "InternalContactsToolStripMenuItem"
        Me.InternalContactsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.InternalContactsToolStripMenuItem.Text = "Internal Contacts"
        '
        'VariablesToolStripMenuItem
        '
        Me.VariablesToolStripMenuItem.Name = "VariablesToolStripMenuItem"
        Me.VariablesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.VariablesToolStripMenuItem.Text = "Variables"
        '
        'ImageList32x32
        '
        Me.ImageList32x32.ImageStream = CType(resources.GetObject("ImageList32x32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList32x32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList32x32.Images.SetKeyName(0, "configure.png")
        Me.ImageList32x32.Images.SetKeyName(1, "disconnect.png")
        Me.ImageList32x32.Images.SetKeyName(2, "connect.png")
        Me.ImageList32x32.Images.SetKeyName(3, "help.png")
        Me.ImageList32x32.Images.SetKeyName(4, "filesave.png")
        Me.ImageList32x32.Images.SetKeyName(5, "exit.png")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnDisconnectServer)
        Me.GroupBox3.Controls.Add(Me.btnConnectServer)
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.txtNetPassword)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.txtNetUserName)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtProxy)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.txtSenderIDpwd)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.txtTeldaRelSenderID)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.txtTeldaRelpassword)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.txtTeldaRelUserID)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.cboServer)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(10, 452)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(625, 116)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TeldaRel SMS Gateway and Proxy"
        '
        'btnDisconnectServer
        '
        Me.btnDisconnectServer.Enabled = False
        Me.btnDisconnectServer.Location = New System.Drawing.Point(460, 87)
        Me.btnDisconnectServer.Name = "btnDisconnectServer"
        Me.btnDisconnectServer.Size = New System.Drawing.Size(155, 23)
        Me.btnDisconnectServer.TabIndex = 9
        Me.btnDisconnectServer.Text = "DISABLE TeldaRel"
        Me.btnDisconnectServer.UseVisualStyleBackColor = True
        '
        'btnConnectServer
        '
        Me.btnConnectServer.Location = New System.Drawing.Point(300, 87)
        Me.btnConnectServer.Name = "btnConnectServer"
        Me.btnConnectServer.Size = New System.Drawing.Size(155, 23)
        Me.btnConnectServer.TabIndex = 8
        Me.btnConnectServer.Text = "ENABLE TeldaRel"
        Me.btnConnectServer.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(6, 92)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(212, 13)
        Me.Label84.TabIndex = 18
        Me.Label84.Text = "Proxy: http://host:port (empty = direct)"
        '
        'txtNetPassword
        '
        Me.txtNetPassword.Location = New System.Drawing.Point(505, 64)
        Me.txtNetPassword.Name = "txtNetPassword"
        Me.txtNetPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNetPassword.Size = New System.Drawing.Size(110, 20)
        Me.txtNetPassword.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(420, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(79, 13)
        Me.Label43.TabIndex = 17
        Me.Label43.Text = "Proxy password"
        '
        'txtNetUserName
        '
        Me.txtNetUserName.Location = New System.Drawing.Point(300, 64)
        Me.txtNetUserName.Name = "txtNetUserName"
        Me.txtNetUserName.Size = New System.Drawing.Size(110, 20)
        Me.txtNetUserName.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(212, 67)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 13)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "Proxy user"
        '
        'txtProxy
        '
        Me.txtProxy.Location = New System.Drawing.Point(92, 64)
        Me.txtProxy.Name = "txtProxy"
        Me.txtProxy.Size = New System.Drawing.Size(110, 20)
        Me.txtProxy.TabIndex = 5
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, 67)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(33, 13)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Proxy"
        '
        'txtSenderIDpwd
        '
        Me.txtSenderIDpwd.Location = New System.Drawing.Point(300, 40)
        Me.txtSenderIDpwd.Name = "txtSenderIDpwd"
        Me.txtSenderIDpwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenderIDpwd.Size = New System.Drawing.Size(110, 20)
        Me.txtSenderIDpwd.TabIndex = 4
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(212, 43)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 13)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "Sender ID pwd"
        '
        'txtTeldaRelSenderID
        '
        Me.txtTeldaRelSenderID.Location = New System.Drawing.Point(92, 40)
        Me.txtTeldaRelSenderID.Name = "txtTeldaRelSenderID"
        Me.txtTeldaRelSenderID.Size = New System.Drawing.Size(110, 20)
        Me.txtTeldaRelSenderID.TabIndex = 3
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(6, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 13)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "Sender ID"
        '
        'txtTeldaRelpassword
        '
        Me.txtTeldaRelpassword.Location = New System.Drawing.Point(505, 16)
        Me.txtTeldaRelpassword.Name = "txtTeldaRelpassword"
        Me.txtTeldaRelpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtTeldaRelpassword.Size = New System.Drawing.Size(110, 20)
        Me.txtTeldaRelpassword.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(420, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(53, 13)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "Password"
        '
        'txtTeldaRelUserID
        '
        Me.txtTeldaRelUserID.Location = New System.Drawing.Point(300, 16)
        Me.txtTeldaRelUserID.Name = "txtTeldaRelUserID"
        Me.txtTeldaRelUserID.Size = New System.Drawing.Size(110, 20)
        Me.txtTeldaRelUserID.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(212, 19)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 13)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "User ID"
        '
        'cboServer
        '
        Me.cboServer.FormattingEnabled = True
        Me.cboServer.Items.AddRange(New Object() {"Server #1", "Server #2", "Server #3", "Server #4"})
        Me.cboServer.Location = New System.Drawing.Point(92, 16)
        Me.cboServer.Name = "cboServer"
        Me.cboServer.Size = New System.Drawing.Size(110, 21)
        Me.cboServer.TabIndex = 0
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(6, 19)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(38, 13)
        Me.Label83.TabIndex = 10
        Me.Label83.Text = "Server"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.cmdUSSD)
        Me.GroupBox21.Controls.Add(Me.txtUSSDCommand)
        Me.GroupBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(367, 209)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(137, 69)
        Me.GroupBox21.TabIndex = 6
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "USSD"
        '
        'cmdUSSD
        '
        Me.cmdUSSD.Location = New System.Drawing.Point(6, 42)
        Me.cmdUSSD.Name = "cmdUSSD"
        Me.cmdUSSD.Size = New System.Drawing.Size(75, 23)
        Me.cmdUSSD.TabIndex = 1
        Me.cmdUSSD.Text = "Send"
        Me.cmdUSSD.UseVisualStyleBackColor = True
        '
        'txtUSSDCommand
        '
        Me.txtUSSDCommand.Location = New System.Drawing.Point(6, 19)
        Me.txtUSSDCommand.Name = "txtUSSDCommand"
        Me.txtUSSDCommand.Size = New System.Drawing.Size(125, 20)
        Me.txtUSSDCommand.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnNextMonthBD)
        Me.GroupBox2.Controls.Add(Me.btnThisMonthBD)
        Me.GroupBox2.Controls.Add(Me.btnTodayBD)
        Me.GroupBox2.Controls.Add(Me.txtBirthdaySMStime)
        Me.GroupBox2.Controls.Add(Me.txtBirthdaySMSText)
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.txtAutoPauseTime)
        Me.GroupBox2.Controls.Add(Me.Label82)
        Me.GroupBox2.Controls.Add(Me.txtPassword)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.txtUnsubReplyText)
        Me.GroupBox2.Controls.Add(Me.Label81)
        Me.GroupBox2.Controls.Add(Me.txtUnsubcode)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.txtAutoResponseText)
        Me.GroupBox2.Controls.Add(Me.chkAutoResponse)
        Me.GroupBox2.Controls.Add(Me.txtPrefixNumber)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(746, 114)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "General Settings"
        '
        'btnNextMonthBD
        '
        Me.btnNextMonthBD.Location = New System.Drawing.Point(635, 87)
        Me.btnNextMonthBD.Name = "btnNextMonthBD"
        Me.btnNextMonthBD.Size = New System.Drawing.Size(102, 23)
        Me.btnNextMonthBD.TabIndex = 29
        Me.btnNextMonthBD.Text = "Next month"
        Me.btnNextMonthBD.UseVisualStyleBackColor = True
        '
        'btnThisMonthBD
        '
        Me.btnThisMonthBD.Location = New System.Drawing.Point(526, 87)
        Me.btnThisMonthBD.Name = "btnThisMonthBD"
        Me.btnThisMonthBD.Size = New System.Drawing.Size(103, 23)
        Me.btnThisMonthBD.TabIndex = 28
        Me.btnThisMonthBD.Text = "This month"
        Me.btnThisMonthBD.UseVisualStyleBackColor = True
        '
        'btnTodayBD
        '
        Me.btnTodayBD.Location = New System.Drawing.Point(420, 87)
        Me.btnTodayBD.Name = "btnTodayBD"
        Me.btnTodayBD.Size = New System.Drawing.Size(100, 23)
        Me.btnTodayBD.TabIndex = 27
        Me.btnTodayBD.Text = "Today"
        Me.btnTodayBD.UseVisualStyleBackColor = True
        '
        'txtBirthdaySMStime
        '
        Me.txtBirthdaySMStime.Location = New System.Drawing.Point(356, 89)
        Me.txtBirthdaySMStime.Name = "txtBirthdaySMStime"
        Me.txtBirthdaySMStime.Size = New System.Drawing.Size(55, 20)
        Me.txtBirthdaySMStime.TabIndex = 24
        Me.txtBirthdaySMStime.Text = "12:00:00"
        '
        'txtBirthdaySMSText
        '
        Me.txtBirthdaySMSText.Location = New System.Drawing.Point(110, 89)
        Me.txtBirthdaySMSText.Name = "txtBirthdaySMSText"
        Me.txtBirthdaySMSText.Size = New System.Drawing.Size(240, 20)
        Me.txtBirthdaySMSText.TabIndex = 23
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(3, 92)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(69, 13)
        Me.Label80.TabIndex = 33
        Me.Label80.Text = "Birthday SMS"
        '
        'txtAutoPauseTime
        '
        Me.txtAutoPauseTime.Location = New System.Drawing.Point(500, 42)
        Me.txtAutoPauseTime.Name = "txtAutoPauseTime"
        Me.txtAutoPauseTime.Size = New System.Drawing.Size(40, 20)
        Me.txtAutoPauseTime.TabIndex = 20
        Me.txtAutoPauseTime.Text = "--"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(252, 45)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(212, 13)
        Me.Label82.TabIndex = 32
        Me.Label82.Text = "Auto pause outbox at hour (0-23, -- = off)"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(110, 42)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(133, 20)
        Me.txtPassword.TabIndex = 19
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 13)
        Me.Label28.TabIndex = 31
        Me.Label28.Text = "Login password"
        '
        'txtUnsubReplyText
        '
        Me.txtUnsubReplyText.Location = New System.Drawing.Point(388, 19)
        Me.txtUnsubReplyText.Name = "txtUnsubReplyText"
        Me.txtUnsubReplyText.Size = New System.Drawing.Size(349, 20)
        Me.txtUnsubReplyText.TabIndex = 18
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(310, 24)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(61, 13)
        Me.Label81.TabIndex = 30
        Me.Label81.Text = "Unsub reply"
        '
        'txtUnsubcode
        '
        Me.txtUnsubcode.Location = New System.Drawing.Point(249, 19)
        Me.txtUnsubcode.Name = "txtUnsubcode"
        Me.InitializeModemAndCreateSms()
        '
        'GroupsAndContactsToolStripMenuItem, VariablesAndAutoreplyToolStripMenuItem: these items follow those added in InitializeModemAndCreateSms
        '
        Me.GroupsAndContactsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InternalContactsToolStripMenuItem})
        Me.VariablesAndAutoreplyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VariablesToolStripMenuItem})
        Me.InitializeSmsBoxes()
        Me.InitializeScheduleAndExport()
        Me.InitializeAboutAndForm()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabMaintenance As System.Windows.Forms.TabPage
    Friend WithEvents VariablesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InternalContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList32x32 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIMSI As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblOwnNum As System.Windows.Forms.Label
    Friend WithEvents lblBattery As System.Windows.Forms.Label
    Friend WithEvents lblIMEI As System.Windows.Forms.Label
    Friend WithEvents lblRevision As System.Windows.Forms.Label
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblManufacturer As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNetwork As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents prbSignal As System.Windows.Forms.ProgressBar
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents grpOtherSettings As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisableCheckPIN As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncomingCall As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grpPortSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents GroupsAndContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VariablesAndAutoreplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnsubscribedContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneralAutoreplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SMSTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabSMSbox As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboSMStemplate As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnClearFinal As System.Windows.Forms.Button
    Friend WithEvents btnToFinal As System.Windows.Forms.Button
    Friend WithEvents btnClearGroup As System.Windows.Forms.Button
    Friend WithEvents btnClearMobileNo As System.Windows.Forms.Button
    Friend WithEvents groupboxRepeatingJob As System.Windows.Forms.GroupBox
    Friend WithEvents groupboxDateTime As System.Windows.Forms.GroupBox
    Friend WithEvents lblTextInfo As System.Windows.Forms.Label
    Friend WithEvents lstBox As System.Windows.Forms.ListBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnGroupList As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnContactList As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtValidity As System.Windows.Forms.TextBox
    Friend WithEvents cboValidity As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BindingNavigatorInbox As System.Windows.Forms.BindingNavigator
    Friend WithEvents dgInbox As System.Windows.Forms.DataGridView
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceInbox As System.Windows.Forms.BindingSource
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripInbox As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FinInboxIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FdtInboxDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstInboxTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMessageDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblReadDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FinConcatInIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SMSinbox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuReplyInbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuReplyWithContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuForwardInbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDeleteInbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDeleteAllInbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuAddtoContactInbox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingNavigatorOutbox As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceOutbox As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripOutbox As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FinOutboxIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FdtOutboxDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstOutboxTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMessageDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinStatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinMessageIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblReadDataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FstOutboxRefDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstStatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents smsOutbox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOutboxDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOutboxDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingNavigatorSent As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceSent As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSent As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FinSentIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FdtSentDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstSentTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMessageDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents smsSent As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSentResend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSentForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSentDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSentAddContact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingNavigatorFailed As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceFailed As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripFailed As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FinOutboxIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FdtOutboxDateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstOutboxTimeDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMessageDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblReadDataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FstExceptionMsgDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SMSFailed As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuFailedResend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFailedResendAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFailedForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFailedDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFailedDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFailedAddContact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingNavigatorSCD As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingSourceScheduled As System.Windows.Forms.BindingSource
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton20 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton24 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripScd As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FdtOutboxScdDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstOutboxScdTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMessageDataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SMSScheduled As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuScheduledReschedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuScheduledDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuScheduledDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabExim As System.Windows.Forms.TabPage
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnFolderList As System.Windows.Forms.Button
    Friend WithEvents txtCSVFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cboWhat2Export As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtCSVFile As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btmOpenFile As System.Windows.Forms.Button
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents txtAbout As System.Windows.Forms.RichTextBox
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents tmrSMSBox As System.Windows.Forms.Timer
    Friend WithEvents tmrSchedule As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents QInboxTableAdapter As TeldaRel.dsSMSboxTableAdapters.qInboxTableAdapter
    Friend WithEvents QSentTableAdapter As TeldaRel.dsSMSboxTableAdapters.qSentTableAdapter
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
