<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmContacts
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmContacts))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FinContactIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FdtBirthDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FstVar1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstVar2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstVar3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstVar4DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstVar5DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menuContacts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuContactDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuContactDeleteALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGroupsContacts = New TeldaRel.dsGroupsContacts()
        Me.TbContactsTableAdapter = New TeldaRel.dsGroupsContactsTableAdapters.tbContactsTableAdapter()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSearchMobile = New System.Windows.Forms.TextBox()
        Me.txtSearchName = New System.Windows.Forms.TextBox()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtF1 = New System.Windows.Forms.TextBox()
        Me.txtF2 = New System.Windows.Forms.TextBox()
        Me.txtF3 = New System.Windows.Forms.TextBox()
        Me.txtF4 = New System.Windows.Forms.TextBox()
        Me.txtF5 = New System.Windows.Forms.TextBox()
        Me.cboGroupCode = New System.Windows.Forms.ComboBox()
        Me.dtpBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.chkSendBirthday = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuContacts.SuspendLayout()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGroupsContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinContactIDDataGridViewTextBoxColumn, Me.FstGroupCodeDataGridViewTextBoxColumn, Me.FstMobileNoDataGridViewTextBoxColumn, Me.FstContactNameDataGridViewTextBoxColumn, Me.FdtBirthDateDataGridViewTextBoxColumn, Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn, Me.FstVar1DataGridViewTextBoxColumn, Me.FstVar2DataGridViewTextBoxColumn, Me.FstVar3DataGridViewTextBoxColumn, Me.FstVar4DataGridViewTextBoxColumn, Me.FstVar5DataGridViewTextBoxColumn})
        Me.DataGridView1.ContextMenuStrip = Me.menuContacts
        Me.DataGridView1.DataSource = Me.BindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 28)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(761, 226)
        Me.DataGridView1.TabIndex = 2
        '
        'FinContactIDDataGridViewTextBoxColumn
        '
        Me.FinContactIDDataGridViewTextBoxColumn.DataPropertyName = "finContactID"
        Me.FinContactIDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.FinContactIDDataGridViewTextBoxColumn.Name = "FinContactIDDataGridViewTextBoxColumn"
        Me.FinContactIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinContactIDDataGridViewTextBoxColumn.Visible = False
        '
        'FstGroupCodeDataGridViewTextBoxColumn
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn.HeaderText = "Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn.Name = "FstGroupCodeDataGridViewTextBoxColumn"
        Me.FstGroupCodeDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstGroupCodeDataGridViewTextBoxColumn.Width = 100
        '
        'FstMobileNoDataGridViewTextBoxColumn
        '
        Me.FstMobileNoDataGridViewTextBoxColumn.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn.Name = "FstMobileNoDataGridViewTextBoxColumn"
        Me.FstMobileNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn.Width = 110
        '
        'FstContactNameDataGridViewTextBoxColumn
        '
        Me.FstContactNameDataGridViewTextBoxColumn.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.FstContactNameDataGridViewTextBoxColumn.Name = "FstContactNameDataGridViewTextBoxColumn"
        Me.FstContactNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn.Width = 180
        '
        'FdtBirthDateDataGridViewTextBoxColumn
        '
        Me.FdtBirthDateDataGridViewTextBoxColumn.DataPropertyName = "fdtBirthDate"
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.FdtBirthDateDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle1
        Me.FdtBirthDateDataGridViewTextBoxColumn.HeaderText = "Birth Date"
        Me.FdtBirthDateDataGridViewTextBoxColumn.Name = "FdtBirthDateDataGridViewTextBoxColumn"
        Me.FdtBirthDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.FdtBirthDateDataGridViewTextBoxColumn.Width = 80
        '
        'FblSendBirthdaySMSDataGridViewCheckBoxColumn
        '
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn.DataPropertyName = "fblSendBirthdaySMS"
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn.HeaderText = "Birthday SMS"
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn.Name = "FblSendBirthdaySMSDataGridViewCheckBoxColumn"
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn.ReadOnly = True
        Me.FblSendBirthdaySMSDataGridViewCheckBoxColumn.Width = 80
        '
        'FstVar1DataGridViewTextBoxColumn
        '
        Me.FstVar1DataGridViewTextBoxColumn.DataPropertyName = "fstVar1"
        Me.FstVar1DataGridViewTextBoxColumn.HeaderText = "F1"
        Me.FstVar1DataGridViewTextBoxColumn.Name = "FstVar1DataGridViewTextBoxColumn"
        Me.FstVar1DataGridViewTextBoxColumn.ReadOnly = True
        Me.FstVar1DataGridViewTextBoxColumn.Width = 80
        '
        'FstVar2DataGridViewTextBoxColumn
        '
        Me.FstVar2DataGridViewTextBoxColumn.DataPropertyName = "fstVar2"
        Me.FstVar2DataGridViewTextBoxColumn.HeaderText = "F2"
        Me.FstVar2DataGridViewTextBoxColumn.Name = "FstVar2DataGridViewTextBoxColumn"
        Me.FstVar2DataGridViewTextBoxColumn.ReadOnly = True
        Me.FstVar2DataGridViewTextBoxColumn.Width = 80
        '
        'FstVar3DataGridViewTextBoxColumn
        '
        Me.FstVar3DataGridViewTextBoxColumn.DataPropertyName = "fstVar3"
        Me.FstVar3DataGridViewTextBoxColumn.HeaderText = "F3"
        Me.FstVar3DataGridViewTextBoxColumn.Name = "FstVar3DataGridViewTextBoxColumn"
        Me.FstVar3DataGridViewTextBoxColumn.ReadOnly = True
        Me.FstVar3DataGridViewTextBoxColumn.Width = 80
        '
        'FstVar4DataGridViewTextBoxColumn
        '
        Me.FstVar4DataGridViewTextBoxColumn.DataPropertyName = "fstVar4"
        Me.FstVar4DataGridViewTextBoxColumn.HeaderText = "F4"
        Me.FstVar4DataGridViewTextBoxColumn.Name = "FstVar4DataGridViewTextBoxColumn"
        Me.FstVar4DataGridViewTextBoxColumn.ReadOnly = True
        Me.FstVar4DataGridViewTextBoxColumn.Width = 80
        '
        'FstVar5DataGridViewTextBoxColumn
        '
        Me.FstVar5DataGridViewTextBoxColumn.DataPropertyName = "fstVar5"
        Me.FstVar5DataGridViewTextBoxColumn.HeaderText = "F5"
        Me.FstVar5DataGridViewTextBoxColumn.Name = "FstVar5DataGridViewTextBoxColumn"
        Me.FstVar5DataGridViewTextBoxColumn.ReadOnly = True
        Me.FstVar5DataGridViewTextBoxColumn.Width = 80
        '
        'menuContacts
        '
        Me.menuContacts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuContactDelete, Me.menuContactDeleteALL})
        Me.menuContacts.Name = "menuContacts"
        Me.menuContacts.Size = New System.Drawing.Size(125, 48)
        '
        'menuContactDelete
        '
        Me.menuContactDelete.Name = "menuContactDelete"
        Me.menuContactDelete.Size = New System.Drawing.Size(124, 22)
        Me.menuContactDelete.Text = "Delete"
        '
        'menuContactDeleteALL
        '
        Me.menuContactDeleteALL.Name = "menuContactDeleteALL"
        Me.menuContactDeleteALL.Size = New System.Drawing.Size(124, 22)
        Me.menuContactDeleteALL.Text = "Delete All"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Search Mobile No :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(277, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Search Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Group :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 287)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Mobile No :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 310)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Name :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 333)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Birth Date :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(420, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "F1 :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(420, 287)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "F2 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(420, 310)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "F3 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(420, 333)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "F4 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(420, 356)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "F5 :"
        '
        'txtSearchMobile
        '
        Me.txtSearchMobile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchMobile.Location = New System.Drawing.Point(104, 2)
        Me.txtSearchMobile.Name = "txtSearchMobile"
        Me.txtSearchMobile.Size = New System.Drawing.Size(154, 20)
        Me.txtSearchMobile.TabIndex = 0
        '
        'txtSearchName
        '
        Me.txtSearchName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchName.Location = New System.Drawing.Point(355, 2)
        Me.txtSearchName.Name = "txtSearchName"
        Me.txtSearchName.Size = New System.Drawing.Size(319, 20)
        Me.txtSearchName.TabIndex = 1
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Location = New System.Drawing.Point(92, 284)
        Me.txtMobileNo.MaxLength = 15
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(198, 20)
        Me.txtMobileNo.TabIndex = 4
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(92, 307)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(287, 20)
        Me.txtName.TabIndex = 5
        '
        'txtF1
        '
        Me.txtF1.Location = New System.Drawing.Point(455, 261)
        Me.txtF1.MaxLength = 50
        Me.txtF1.Name = "txtF1"
        Me.txtF1.Size = New System.Drawing.Size(306, 20)
        Me.txtF1.TabIndex = 9
        '
        'txtF2
        '
        Me.txtF2.Location = New System.Drawing.Point(455, 284)
        Me.txtF2.MaxLength = 50
        Me.txtF2.Name = "txtF2"
        Me.txtF2.Size = New System.Drawing.Size(306, 20)
        Me.txtF2.TabIndex = 10
        '
        'txtF3
        '
        Me.txtF3.Location = New System.Drawing.Point(455, 307)
        Me.txtF3.MaxLength = 50
        Me.txtF3.Name = "txtF3"
        Me.txtF3.Size = New System.Drawing.Size(306, 20)
        Me.txtF3.TabIndex = 11
        '
        'txtF4
        '
        Me.txtF4.Location = New System.Drawing.Point(455, 330)
        Me.txtF4.MaxLength = 50
        Me.txtF4.Name = "txtF4"
        Me.txtF4.Size = New System.Drawing.Size(306, 20)
        Me.txtF4.TabIndex = 12
        '
        'txtF5
        '
        Me.txtF5.Location = New System.Drawing.Point(455, 353)
        Me.txtF5.MaxLength = 50
        Me.txtF5.Name = "txtF5"
        Me.txtF5.Size = New System.Drawing.Size(306, 20)
        Me.txtF5.TabIndex = 13
        '
        'cboGroupCode
        '
        Me.cboGroupCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroupCode.FormattingEnabled = True
        Me.cboGroupCode.Location = New System.Drawing.Point(92, 261)
        Me.cboGroupCode.Name = "cboGroupCode"
        Me.cboGroupCode.Size = New System.Drawing.Size(198, 21)
        Me.cboGroupCode.TabIndex = 3
        '
        'dtpBirthDate
        '
        Me.dtpBirthDate.Checked = False
        Me.dtpBirthDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBirthDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBirthDate.Location = New System.Drawing.Point(92, 330)
        Me.dtpBirthDate.Name = "dtpBirthDate"
        Me.dtpBirthDate.ShowCheckBox = True
        Me.dtpBirthDate.Size = New System.Drawing.Size(120, 20)
        Me.dtpBirthDate.TabIndex = 6
        '
        'chkSendBirthday
        '
        Me.chkSendBirthday.AutoSize = True
        Me.chkSendBirthday.Location = New System.Drawing.Point(92, 356)
        Me.chkSendBirthday.Name = "chkSendBirthday"
        Me.chkSendBirthday.Size = New System.Drawing.Size(115, 17)
        Me.chkSendBirthday.TabIndex = 7
        Me.chkSendBirthday.Text = "Send birthday SMS"
        Me.chkSendBirthday.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(532, 385)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(609, 385)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 15
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.CausesValidation = False
        Me.btnExit.Location = New System.Drawing.Point(686, 385)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 16
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'BindingSource
        '
        Me.BindingSource.AllowNew = False
        Me.BindingSource.DataMember = "tbContacts"
        Me.BindingSource.DataSource = Me.DsGroupsContacts
        '
        'DsGroupsContacts
        '
        Me.DsGroupsContacts.DataSetName = "dsGroupsContacts"
        Me.DsGroupsContacts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TbContactsTableAdapter
        '
        Me.TbContactsTableAdapter.ClearBeforeFill = True
        '
        'fmContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 414)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkSendBirthday)
        Me.Controls.Add(Me.dtpBirthDate)
        Me.Controls.Add(Me.cboGroupCode)
        Me.Controls.Add(Me.txtF5)
        Me.Controls.Add(Me.txtF4)
        Me.Controls.Add(Me.txtF3)
        Me.Controls.Add(Me.txtF2)
        Me.Controls.Add(Me.txtF1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtMobileNo)
        Me.Controls.Add(Me.txtSearchName)
        Me.Controls.Add(Me.txtSearchMobile)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmContacts"
        Me.Text = "Contacts"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuContacts.ResumeLayout(False)
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGroupsContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents FinContactIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FdtBirthDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblSendBirthdaySMSDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FstVar1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstVar2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstVar3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstVar4DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstVar5DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents menuContacts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuContactDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuContactDeleteALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsGroupsContacts As TeldaRel.dsGroupsContacts
    Friend WithEvents TbContactsTableAdapter As TeldaRel.dsGroupsContactsTableAdapters.tbContactsTableAdapter
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtSearchName As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtF1 As System.Windows.Forms.TextBox
    Friend WithEvents txtF2 As System.Windows.Forms.TextBox
    Friend WithEvents txtF3 As System.Windows.Forms.TextBox
    Friend WithEvents txtF4 As System.Windows.Forms.TextBox
    Friend WithEvents txtF5 As System.Windows.Forms.TextBox
    Friend WithEvents cboGroupCode As System.Windows.Forms.ComboBox
    Friend WithEvents dtpBirthDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkSendBirthday As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
