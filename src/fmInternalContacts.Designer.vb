<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmInternalContacts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmInternalContacts))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.fstID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fstAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menuContacts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuContactDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuContactDeleteALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtSearchID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtSearchName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FstMobileNoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGroupsContacts = New TeldaRel.dsGroupsContacts()
        Me.TbInternalContactsTableAdapter = New TeldaRel.dsGroupsContactsTableAdapters.tbInternalContactsTableAdapter()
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.fstID, Me.fstName, Me.fstAddress, Me.FstMobileNoDataGridViewTextBoxColumn})
        Me.DataGridView1.ContextMenuStrip = Me.menuContacts
        Me.DataGridView1.DataSource = Me.BindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 28)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(761, 226)
        Me.DataGridView1.TabIndex = 2
        '
        'fstID
        '
        Me.fstID.DataPropertyName = "fstID"
        Me.fstID.HeaderText = "ID"
        Me.fstID.Name = "fstID"
        Me.fstID.ReadOnly = True
        '
        'fstName
        '
        Me.fstName.DataPropertyName = "fstName"
        Me.fstName.HeaderText = "Name"
        Me.fstName.MaxInputLength = 100
        Me.fstName.Name = "fstName"
        Me.fstName.ReadOnly = True
        Me.fstName.Width = 200
        '
        'fstAddress
        '
        Me.fstAddress.DataPropertyName = "fstAddress"
        Me.fstAddress.HeaderText = "Address"
        Me.fstAddress.Name = "fstAddress"
        Me.fstAddress.ReadOnly = True
        Me.fstAddress.Width = 260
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-3, 261)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ID"
        '
        'txtID
        '
        Me.txtID.AllowDrop = True
        Me.txtID.Location = New System.Drawing.Point(92, 258)
        Me.txtID.MaxLength = 15
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(198, 20)
        Me.txtID.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = ":"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(76, 284)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = ":"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(92, 281)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(287, 20)
        Me.txtName.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(-2, 284)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Name"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(84, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = ":"
        '
        'txtSearchID
        '
        Me.txtSearchID.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchID.Location = New System.Drawing.Point(101, 2)
        Me.txtSearchID.Name = "txtSearchID"
        Me.txtSearchID.Size = New System.Drawing.Size(154, 20)
        Me.txtSearchID.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Search ID"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(355, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = ":"
        '
        'txtSearchName
        '
        Me.txtSearchName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSearchName.Location = New System.Drawing.Point(372, 2)
        Me.txtSearchName.Name = "txtSearchName"
        Me.txtSearchName.Size = New System.Drawing.Size(319, 20)
        Me.txtSearchName.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(277, 5)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(72, 13)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Search Name"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(532, 365)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(609, 365)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(686, 365)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 9
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(76, 308)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = ":"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(92, 305)
        Me.txtAddress.MaxLength = 1000
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAddress.Size = New System.Drawing.Size(398, 54)
        Me.txtAddress.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(-2, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Address"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(75, 368)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = ":"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.AllowDrop = True
        Me.txtMobileNo.Location = New System.Drawing.Point(92, 365)
        Me.txtMobileNo.MaxLength = 15
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(198, 20)
        Me.txtMobileNo.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(-3, 368)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Mobile No"
        '
        'FstMobileNoDataGridViewTextBoxColumn
        '
        Me.FstMobileNoDataGridViewTextBoxColumn.DataPropertyName = "fstMobileNo"
        Me.FstMobileNoDataGridViewTextBoxColumn.HeaderText = "Mobile No"
        Me.FstMobileNoDataGridViewTextBoxColumn.Name = "FstMobileNoDataGridViewTextBoxColumn"
        Me.FstMobileNoDataGridViewTextBoxColumn.ReadOnly = True
        Me.FstMobileNoDataGridViewTextBoxColumn.Width = 150
        '
        'BindingSource
        '
        Me.BindingSource.AllowNew = False
        Me.BindingSource.DataMember = "tbInternalContacts"
        Me.BindingSource.DataSource = Me.DsGroupsContacts
        '
        'DsGroupsContacts
        '
        Me.DsGroupsContacts.DataSetName = "dsGroupsContacts"
        Me.DsGroupsContacts.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TbInternalContactsTableAdapter
        '
        Me.TbInternalContactsTableAdapter.ClearBeforeFill = True
        '
        'fmInternalContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 391)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMobileNo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtSearchName)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtSearchID)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fmInternalContacts"
        Me.Text = "Internal Contacts"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuContacts.ResumeLayout(False)
        CType(Me.BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGroupsContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsGroupsContacts As TeldaRel.dsGroupsContacts
    Friend WithEvents BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSearchID As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSearchName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents menuContacts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuContactDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuContactDeleteALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TbInternalContactsTableAdapter As TeldaRel.dsGroupsContactsTableAdapters.tbInternalContactsTableAdapter
    Friend WithEvents fstID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fstAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FstMobileNoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
