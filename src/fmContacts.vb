Imports System.Data.OleDb


''' <summary>
''' The phonebook: adds, edits and deletes contacts in tbContacts. The mobile number is the key of
''' the form (the code treats it as unique). A contact's group gets a tbGroupMembers row, as the
''' other contact inserts do (CreateContact, btnAddContact in fmMainController), and a number on
''' the unsubscribed list (tbContactsUnsub) is refused. The grid is bound through BindingSource to
''' DsGroupsContacts.tbContacts and is refilled by the adapter after every change.
''' The "Add to contact" menus of the main form fill txtMobileNo and focus it.
''' </summary>
Public Class fmContacts
    Private cn As New OleDb.OleDbConnection
    Private stSQL As String
    ''' <summary>The number whose data the fields show, so leaving txtMobileNo does not reload it.</summary>
    Private stLoadedNo As String = ""

    'declare constanta and write it here so youre able to adjust if you want to change the values
    Const cLenMobileNo As Byte = 15
    Const cLenContactName As Byte = 50
    Const cstLenVar As Byte = 50


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'exit from the form
        Me.Close()
    End Sub

    Private Sub GridReload()
        'Reload Gridview
        Me.TbContactsTableAdapter.Fill(Me.DsGroupsContacts.tbContacts)
    End Sub

    'initial form when form loaded and after save or delete
    Private Sub InitForm()
        cboGroupCode.SelectedIndex = -1
        txtMobileNo.Text = ""
        txtName.Text = ""
        dtpBirthDate.Value = Date.Today
        dtpBirthDate.Checked = False
        chkSendBirthday.Checked = False
        txtF1.Text = ""
        txtF2.Text = ""
        txtF3.Text = ""
        txtF4.Text = ""
        txtF5.Text = ""
        stLoadedNo = ""
        txtMobileNo.Focus()
    End Sub

    Private Sub fmContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'if form load do this event
        cnSet(cn)
        InitGroupCode()
        Me.DsGroupsContacts.EnforceConstraints = False
        Me.TbContactsTableAdapter.Connection.ConnectionString = cConStr
        Me.TbContactsTableAdapter.Fill(Me.DsGroupsContacts.tbContacts)
    End Sub

    ''' <summary>
    ''' Lists the groups of tbGroups, sorted by code, as fmMainController.InitGroupCode does.
    ''' </summary>
    Private Sub InitGroupCode()
        Dim cmGroupCode As New OleDb.OleDbCommand
        Dim drGroupCode As OleDbDataReader

        cnSet(cn)
        cmGroupCode.CommandText = "SELECT fstGroupCode FROM tbGroups ORDER BY fstGroupCode"
        cmGroupCode.Connection = cn
        drGroupCode = cmGroupCode.ExecuteReader()
        cboGroupCode.Items.Clear()
        Do While drGroupCode.Read
            cboGroupCode.Items.Add(drGroupCode(0).ToString)
        Loop
        drGroupCode.Close()
        cmGroupCode.Dispose()
    End Sub

    'function to validate just for information
    Private Function isValidForm() As String
        ' An empty result means valid. Only the first failing check's message is returned.
        isValidForm = ""

        If txtMobileNo.Text = "" Then
            isValidForm = "Please enter mobile number!"
            Exit Function
        ElseIf cboGroupCode.Text = "" Then
            isValidForm = "Please select group!"
            Exit Function
        End If
        If txtMobileNo.TextLength > cLenMobileNo Then
            isValidForm = "Maximum " & cLenMobileNo.ToString & " digit(s) allowed for mobile number!"
            Exit Function
        End If
        If txtName.TextLength > cLenContactName Then
            isValidForm = "Maximum " & cLenContactName.ToString & " digit(s) allowed for name!"
            Exit Function
        End If
        For Each txt As TextBox In New TextBox() {txtF1, txtF2, txtF3, txtF4, txtF5}
            If txt.TextLength > cstLenVar Then
                isValidForm = "Maximum " & cstLenVar.ToString & " digit(s) allowed for F1-F5!"
                Exit Function
            End If
        Next

    End Function

    ''' <summary>
    ''' The name of the unsubscribed entry for this number, or Nothing when the number is not on
    ''' the unsubscribed list.
    ''' </summary>
    Private Function GetUnsubName(ByVal stNo As String) As String
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDbDataReader
        GetUnsubName = Nothing
        cnSet(cn)
        cmd.Connection = cn
        cmd.CommandText = "SELECT fstContactName FROM tbContactsUnsub WHERE fstMobileNo=?"
        cmd.Parameters.AddWithValue("@MobileNo", stNo)
        dr = cmd.ExecuteReader
        If dr.Read Then
            GetUnsubName = dr(0).ToString
        End If
        dr.Close()
        cmd.Dispose()
    End Function

    ''' <summary>
    ''' Adds the values of the fields in the order of the ? marks of the UPDATE and INSERT below:
    ''' group, name, birth date, birthday flag, F1-F5, then the mobile number.
    ''' </summary>
    Private Sub AddContactParameters(ByVal cmd As OleDbCommand)
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@GroupCode", cboGroupCode.Text)
        cmd.Parameters.AddWithValue("@ContactName", txtName.Text)
        If dtpBirthDate.Checked Then
            cmd.Parameters.Add("@BirthDate", OleDbType.Date).Value = dtpBirthDate.Value.Date
        Else
            cmd.Parameters.Add("@BirthDate", OleDbType.Date).Value = DBNull.Value
        End If
        cmd.Parameters.AddWithValue("@SendBirthdaySMS", chkSendBirthday.Checked)
        cmd.Parameters.AddWithValue("@Var1", txtF1.Text)
        cmd.Parameters.AddWithValue("@Var2", txtF2.Text)
        cmd.Parameters.AddWithValue("@Var3", txtF3.Text)
        cmd.Parameters.AddWithValue("@Var4", txtF4.Text)
        cmd.Parameters.AddWithValue("@Var5", txtF5.Text)
        cmd.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
    End Sub

    ''' <summary>
    ''' A stored number is updated, otherwise a new contact is inserted. Either way the contact is
    ''' made a member of its group; moving it to another group also ends the membership of the
    ''' old one.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim trans As OleDbTransaction = Nothing
        Try
            Dim stValidMsg As String
            Dim stUnsubName As String
            txtMobileNo.Text = GetValidMobileNo(txtMobileNo.Text)
            stValidMsg = isValidForm()
            If stValidMsg <> "" Then
                MsgBox(stValidMsg, MsgBoxStyle.Critical, "Warning")
                Exit Sub
            End If
            stUnsubName = GetUnsubName(txtMobileNo.Text)
            If stUnsubName IsNot Nothing Then
                MsgBox("This mobile number already unsubscribed and registered as : " & stUnsubName, MsgBoxStyle.Information, "Warning")
                Exit Sub
            End If

            Dim cmdSave As New OleDb.OleDbCommand
            Dim dr As OleDbDataReader
            Dim stOldGroup As String
            cnSet(cn)
            'use transaction instead of direct update to make sure perfectly updated or rollback
            trans = Me.cn.BeginTransaction(IsolationLevel.ReadCommitted)
            cmdSave.Connection = cn
            cmdSave.Transaction = trans
            cmdSave.CommandText = "SELECT fstGroupCode FROM tbContacts WHERE fstMobileNo=?"
            cmdSave.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
            dr = cmdSave.ExecuteReader
            If dr.Read Then
                'update existing contact
                stOldGroup = dr(0).ToString
                dr.Close()
                stSQL = "UPDATE tbContacts SET fstGroupCode=?,fstContactName=?,fdtBirthDate=?,fblSendBirthdaySMS=?," & _
                        "fstVar1=?,fstVar2=?,fstVar3=?,fstVar4=?,fstVar5=? WHERE fstMobileNo=?"
                cmdSave.CommandText = stSQL
                AddContactParameters(cmdSave)
                cmdSave.ExecuteNonQuery()
                If stOldGroup <> cboGroupCode.Text Then
                    cmdSave.CommandText = "DELETE FROM tbGroupMembers WHERE fstGroupCode=? AND fstMobileNo=?"
                    cmdSave.Parameters.Clear()
                    cmdSave.Parameters.AddWithValue("@GroupCode", stOldGroup)
                    cmdSave.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
                    cmdSave.ExecuteNonQuery()
                End If
            Else
                'for new contact
                dr.Close()
                stSQL = "INSERT INTO tbContacts (fstGroupCode,fstContactName,fdtBirthDate,fblSendBirthdaySMS," & _
                        "fstVar1,fstVar2,fstVar3,fstVar4,fstVar5,fstMobileNo) VALUES(?,?,?,?,?,?,?,?,?,?)"
                cmdSave.CommandText = stSQL
                AddContactParameters(cmdSave)
                cmdSave.ExecuteNonQuery()
            End If

            'the contact is a member of its group
            cmdSave.CommandText = "SELECT fstMobileNo FROM tbGroupMembers WHERE fstGroupCode=? AND fstMobileNo=?"
            cmdSave.Parameters.Clear()
            cmdSave.Parameters.AddWithValue("@GroupCode", cboGroupCode.Text)
            cmdSave.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
            dr = cmdSave.ExecuteReader
            If dr.HasRows = False Then
                dr.Close()
                cmdSave.CommandText = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES(?,?)"
                cmdSave.ExecuteNonQuery()
            Else
                dr.Close()
            End If

            trans.Commit()
            trans = Nothing
            cmdSave.Dispose()
            GridReload()
            InitForm()

        Catch ex As Exception
            ' Nothing is written when a step fails. The form keeps what the user typed.
            If trans IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Attention")
        End Try

    End Sub

    ''' <summary>
    ''' Fills the fields from the stored contact with this number. An unknown number leaves them
    ''' as typed.
    ''' </summary>
    Private Sub LoadContact(ByVal stNo As String)
        Dim cmdSelect As New OleDb.OleDbCommand
        Dim dr As OleDbDataReader
        cnSet(cn)
        cmdSelect.Connection = cn
        cmdSelect.CommandText = "SELECT * FROM tbContacts WHERE fstMobileNo=?"
        cmdSelect.Parameters.AddWithValue("@MobileNo", stNo)
        dr = cmdSelect.ExecuteReader
        If dr.Read Then
            cboGroupCode.SelectedIndex = cboGroupCode.FindStringExact(dr.Item("fstGroupCode").ToString)
            txtName.Text = dr.Item("fstContactName").ToString
            If IsDBNull(dr.Item("fdtBirthDate")) Then
                dtpBirthDate.Value = Date.Today
                dtpBirthDate.Checked = False
            Else
                dtpBirthDate.Value = CDate(dr.Item("fdtBirthDate"))
                dtpBirthDate.Checked = True
            End If
            chkSendBirthday.Checked = Not IsDBNull(dr.Item("fblSendBirthdaySMS")) AndAlso CBool(dr.Item("fblSendBirthdaySMS"))
            txtF1.Text = dr.Item("fstVar1").ToString
            txtF2.Text = dr.Item("fstVar2").ToString
            txtF3.Text = dr.Item("fstVar3").ToString
            txtF4.Text = dr.Item("fstVar4").ToString
            txtF5.Text = dr.Item("fstVar5").ToString
        End If
        dr.Close()
        cmdSelect.Dispose()
        stLoadedNo = stNo
    End Sub

    'if double click cell row, show the data to form
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        InitForm()
        txtMobileNo.Text = Convert.ToString(DataGridView1.Rows(e.RowIndex).Cells(FstMobileNoDataGridViewTextBoxColumn.Index).Value)
        LoadContact(txtMobileNo.Text)
    End Sub

    Private Sub DeleteContact(ByVal cmdDelete As OleDbCommand, ByVal stNo As String)
        cmdDelete.Parameters.Clear()
        cmdDelete.Parameters.AddWithValue("@MobileNo", stNo)
        cmdDelete.CommandText = "DELETE FROM tbContacts WHERE fstMobileNo=?"
        cmdDelete.ExecuteNonQuery()
        cmdDelete.CommandText = "DELETE FROM tbGroupMembers WHERE fstMobileNo=?"
        cmdDelete.ExecuteNonQuery()
    End Sub

    'event to delete contact
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Deletes by the typed number, not by the grid selection.
            If txtMobileNo.Text <> "" Then
                If MsgBox("Delete this record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
                    Dim cmdDelete As New OleDb.OleDbCommand
                    cnSet(cn)
                    cmdDelete.Connection = cn
                    DeleteContact(cmdDelete, txtMobileNo.Text)
                    cmdDelete.Dispose()
                    GridReload()
                    InitForm()
                End If
            Else
                MsgBox("Nothing to delete!", MsgBoxStyle.Critical, "Warning")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Attention")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the grid rows that are selected, or all rows the grid shows (after a search, only
    ''' the matching contacts).
    ''' </summary>
    Private Sub DeleteGridRows(ByVal blSelectedOnly As Boolean)
        Dim cmdDelete As New OleDb.OleDbCommand
        Try
            cnSet(cn)
            cmdDelete.Connection = cn
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.Selected Or Not blSelectedOnly Then
                    DeleteContact(cmdDelete, Convert.ToString(row.Cells(FstMobileNoDataGridViewTextBoxColumn.Index).Value))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Attention")
        End Try
        cmdDelete.Dispose()
        GridReload()
    End Sub

    'delete selected contacts
    Private Sub menuContactDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuContactDelete.Click
        If MsgBox("Delete the selected contact(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
            DeleteGridRows(True)
        End If
    End Sub

    'delete all contacts
    Private Sub menuContactDeleteALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuContactDeleteALL.Click
        If MsgBox("Delete all contacts in the list?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
            DeleteGridRows(False)
        End If
    End Sub

    Private Sub txtSearchMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchMobile.TextChanged
        'search contact by mobile number
        Me.BindingSource.Filter = "fstMobileNo LIKE '%" & fmGroups.EscapeFilterValue(txtSearchMobile.Text) & "%'"
    End Sub

    Private Sub txtSearchName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchName.TextChanged
        'search contact by name
        Me.BindingSource.Filter = "fstContactName LIKE '%" & fmGroups.EscapeFilterValue(txtSearchName.Text) & "%'"
    End Sub

    ''' <summary>
    ''' Runs when focus leaves txtMobileNo: the number is made valid (GetValidMobileNo), a number
    ''' on the unsubscribed list is reported, and a stored number shows its contact's data.
    ''' </summary>
    Private Sub txtMobileNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMobileNo.Validating
        Dim stUnsubName As String
        If txtMobileNo.Text = "" Then Exit Sub
        txtMobileNo.Text = GetValidMobileNo(txtMobileNo.Text)
        If txtMobileNo.Text = stLoadedNo Then Exit Sub
        stUnsubName = GetUnsubName(txtMobileNo.Text)
        If stUnsubName IsNot Nothing Then
            MsgBox("This mobile number already unsubscribed and registered as : " & stUnsubName, MsgBoxStyle.Information, "Warning")
        Else
            LoadContact(txtMobileNo.Text)
        End If
    End Sub

End Class
