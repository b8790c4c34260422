<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmGroupMembers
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmGroupMembers))
        Me.dgridContact = New System.Windows.Forms.DataGridView()
        Me.FinRecIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblSelectDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FstGroupCodeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstMobileNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FstContactNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGroupsContacts = New TeldaRel.dsGroupsContacts()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.dgSelected = New System.Windows.Forms.DataGridView()
        Me.clmMobileNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColContactName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSearchName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtSearchMobile = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TrGroupMembersTempTableAdapter = New TeldaRel.dsGroupsContactsTableAdapters.trGroupMembersTempTableAdapter()
        Me.txtGroupCode = New System.Windows.Forms.TextBox()
        Me.lblGroupInfo = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        CType(Me.dgridContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGroupsContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgridContact
        '
        Me.dgridContact.AllowUserToAddRows = False
        Me.dgridContact.AllowUserToDeleteRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgridContact.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgridContact.AutoGenerateColumns = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgridContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgridContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgridContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FinRecIDDataGridViewTextBoxColumn, Me.FblSelectDataGridViewCheckBoxColumn, Me.FstGroupCodeDataGridViewTextBoxColumn, Me.FstMobileNoDataGridViewTextBoxColumn, Me.FstContactNameDataGridViewTextBoxColumn})
        Me.dgridContact.DataSource = Me.BindingSource
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgridContact.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgridContact.Location = New System.Drawing.Point(1, 42)
        Me.dgridContact.Name = "dgridContact"
        Me.dgridContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgridContact.Size = New System.Drawing.Size(505, 303)
        Me.dgridContact.TabIndex = 0
        '
        'FinRecIDDataGridViewTextBoxColumn
        '
        Me.FinRecIDDataGridViewTextBoxColumn.DataPropertyName = "finRecID"
        Me.FinRecIDDataGridViewTextBoxColumn.HeaderText = "finRecID"
        Me.FinRecIDDataGridViewTextBoxColumn.Name = "FinRecIDDataGridViewTextBoxColumn"
        Me.FinRecIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.FinRecIDDataGridViewTextBoxColumn.Visible = False
        '
        'FblSelectDataGridViewCheckBoxColumn
        '
        Me.FblSelectDataGridViewCheckBoxColumn.DataPropertyName = "fblSelect"
        Me.FblSelectDataGridViewCheckBoxColumn.HeaderText = "Select"
        Me.FblSelectDataGridViewCheckBoxColumn.Name = "FblSelectDataGridViewCheckBoxColumn"
        Me.FblSelectDataGridViewCheckBoxColumn.Width = 50
        '
        'FstGroupCodeDataGridViewTextBoxColumn
        '
        Me.FstGroupCodeDataGridViewTextBoxColumn.DataPropertyName = "fstGroupCode"
        Me.FstGroupCodeDataGridViewTextBoxColumn.HeaderText = "Original Group"
        Me.FstGroupCodeDataGridViewTextBoxColumn.Name = "FstGroupCodeDataGridViewTextBoxColumn"
        Me.FstGroupCodeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FstMobileNoDataGridViewTextBoxColumn
        '
        Me.FstMobileNoDataGridViewTextBoxColumn.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn.Name = "FstMobileNoDataGridViewTextBoxColumn"
        Me.FstMobileNoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FstContactNameDataGridViewTextBoxColumn
        '
        Me.FstContactNameDataGridViewTextBoxColumn.DataPropertyName = "fstContactName"
        Me.FstContactNameDataGridViewTextBoxColumn.HeaderText = "Contact's Name"
        Me.FstContactNameDataGridViewTextBoxColumn.Name = "FstContactNameDataGridViewTextBoxColumn"
        Me.FstContactNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstContactNameDataGridViewTextBoxColumn.Width = 200
        '
        'BindingSource
        '
        Me.BindingSource.DataMember = "trGroupMembersTemp"
        Me.BindingSource.DataSource = Me.DsGroupsContacts
        '
        'DsGroupsContacts
        '
        Me.DsGroupsContacts.DataSetName = "dsGroupsContacts"
        Me.DsGroupsContacts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnInsert
        '
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(512, 139)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(26, 23)
        Me.btnInsert.TabIndex = 3
        Me.btnInsert.Text = ">"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.Location = New System.Drawing.Point(513, 168)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(26, 23)
        Me.btnRemove.TabIndex = 4
        Me.btnRemove.Text = "<"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'dgSelected
        '
        Me.dgSelected.AllowUserToAddRows = False
        Me.dgSelected.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgSelected.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgSelected.ColumnHeadersHeight = 21
        Me.dgSelected.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgSelected.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmMobileNo, Me.ColContactName})
        Me.dgSelected.Location = New System.Drawing.Point(544, 41)
        Me.dgSelected.Name = "dgSelected"
        Me.dgSelected.ReadOnly = True
        Me.dgSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSelected.Size = New System.Drawing.Size(299, 304)
        Me.dgSelected.TabIndex = 6
        '
        'clmMobileNo
        '
        Me.clmMobileNo.HeaderText = "MobileNo"
        Me.clmMobileNo.Name = "clmMobileNo"
        Me.clmMobileNo.ReadOnly = True
        '
        'ColContactName
        '
        Me.ColContactName.HeaderText = "Contact's Name"
        Me.ColContactName.Name = "ColContactName"
        Me.ColContactName.ReadOnly = True
        Me.ColContactName.Width = 150
        '
        'txtSearchName
        '
        Me.txtSearchName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchName.Location = New System.Drawing.Point(352, 6)
        Me.txtSearchName.Name = "txtSearchName"
        Me.txtSearchName.Size = New System.Drawing.Size(154, 20)
        Me.txtSearchName.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(257, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Search Name"
        '
        'txtSearchMobile
        '
        Me.txtSearchMobile.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchMobile.Location = New System.Drawing.Point(97, 6)
        Me.txtSearchMobile.Name = "txtSearchMobile"
        Me.txtSearchMobile.Size = New System.Drawing.Size(123, 20)
        Me.txtSearchMobile.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(2, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Search Mobile"
        '
        'TrGroupMembersTempTableAdapter
        '
        Me.TrGroupMembersTempTableAdapter.ClearBeforeFill = True
        '
        'txtGroupCode
        '
        Me.txtGroupCode.Location = New System.Drawing.Point(534, 5)
        Me.txtGroupCode.Name = "txtGroupCode"
        Me.txtGroupCode.Size = New System.Drawing.Size(100, 20)
        Me.txtGroupCode.TabIndex = 38
        Me.txtGroupCode.Visible = False
        '
        'lblGroupInfo
        '
        Me.lblGroupInfo.AutoSize = True
        Me.lblGroupInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupInfo.Location = New System.Drawing.Point(542, 13)
        Me.lblGroupInfo.Name = "lblGroupInfo"
        Me.lblGroupInfo.Size = New System.Drawing.Size(167, 13)
        Me.lblGroupInfo.TabIndex = 39
        Me.lblGroupInfo.Text = "selected members for group "
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(686, 351)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 36)
        Me.btnSave.TabIndex = 40
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(768, 351)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 36)
        Me.btnExit.TabIndex = 41
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'fmGroupMembers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(855, 390)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblGroupInfo)
        Me.Controls.Add(Me.txtGroupCode)
        Me.Controls.Add(Me.txtSearchName)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtSearchMobile)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.dgSelected)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.dgridContact)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmGroupMembers"
        Me.Text = "Group's Members"
        CType(Me.dgridContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGroupsContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgridContact As System.Windows.Forms.DataGridView
    Friend WithEvents DsGroupsContacts As TeldaRel.dsGroupsContacts
    Friend WithEvents TrGroupMembersTempTableAdapter As TeldaRel.dsGroupsContactsTableAdapters.trGroupMembersTempTableAdapter
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents dgSelected As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearchName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtSearchMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtGroupCode As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupInfo As System.Windows.Forms.Label
    Friend WithEvents clmMobileNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColContactName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents FinRecIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblSelectDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FstGroupCodeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstContactNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
