' Maintains contact records in the table tbInternalContacts through Jet OLE DB, with a typed
' dataset table adapter filling the grid and hand-built parameterized OleDb commands doing saves,
' deletes and lookups. Saving validates the text boxes, then inside one transaction chooses update
' or insert by whether the ID already exists, and refuses a name held by a different ID. After
' each change the grid is refilled from the adapter and the inputs are cleared. Double-clicking a
' grid row or leaving the ID box copies a contact into the text boxes for editing.
Imports System.Data.OleDb


Public Class fmInternalContacts
    ''' <summary>
    ''' Shared connection used by save, single delete and the ID lookup; each of them calls cnSet on
    ''' it first and relies on it being open afterwards, since BeginTransaction and ExecuteReader
    ''' need an open connection.
    ''' </summary>
    Private cn As New OleDb.OleDbConnection
    ''' <summary>
    ''' Holds only the SQL of the latest statement built by any handler; no method reads it back
    ''' later.
    ''' </summary>
    Private stSQL As String

    'declare constanta and write it here so youre able to adjust if you want to change the values
    Const cLenMobileNo As Byte = 15
    ''' <summary>
    ''' Compared with txtName.TextLength in isValidForm, so a 51-character name is rejected and a
    ''' 50-character one passes.
    ''' </summary>
    Const cLenContactName As Byte = 50
    Const cstLenVar As Byte = 50
    Const cLenGroupCode As Byte = 30


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'exit from the form
        Me.Close()
    End Sub
    ''' <summary>
    ''' Refills the whole dataset table, so any filter left by FillByCode or FillByName is replaced
    ''' by the full list.
    ''' </summary>
    Private Sub GridReload()
        'Reload Gridview
        Me.TbInternalContactsTableAdapter.Fill(Me.DsGroupsContacts.tbInternalContacts)
    End Sub
    'initial form when click button clear and when form loaded
    Private Sub InitForm()
        ' Clearing all four boxes here is also why the save and delete handlers leave an empty
        ' form after they succeed.
        txtID.Text = ""
        txtName.Text = ""
        txtAddress.Text = ""
        txtMobileNo.Text = ""
        txtID.Focus()
    End Sub
    Private Sub fmInternalContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'if form load do this event
        cnSet(cn)
        ' The adapter gets its own connection string, cConStr plus a Jet password clause, separate
        ' from cn, which cnSet prepares.
        Me.TbInternalContactsTableAdapter.Connection.ConnectionString = cConStr & ";Jet OLEDB:Database Password = YOUR_DB_PASSWORD"
        Me.TbInternalContactsTableAdapter.Fill(Me.DsGroupsContacts.tbInternalContacts)
    End Sub


    'function to validate just for information beacuse other validation has been done
    Private Function isValidForm() As String
        ' Returns an empty string when the form passes, otherwise the first failing message in the
        ' order ID, name, mobile length, name length; e.g. ID "7" with an empty name gives "Please
        ' enter name!". The address is never checked.
        isValidForm = ""

        ' Text made only of spaces is not empty, so it passes this test.
        If String.IsNullOrEmpty(txtID.Text) Or txtID.Text = "" Then
            isValidForm = "Please enter ID!"
            Exit Function
        ElseIf String.IsNullOrEmpty(txtName.Text) Or txtName.Text = "" Then
            isValidForm = "Please enter name!"
            Exit Function
        End If
        ' With cLenMobileNo = 15, a 16-character mobile number gives "Maximum 15 digit(s) allowed
        ' for mobile number!".
        If txtMobileNo.TextLength > cLenMobileNo Then
            isValidForm = "Maximum " & cLenMobileNo.ToString & " digit(s) allowed for mobile number!"
            Exit Function
        End If

        If txtName.TextLength > cLenContactName Then
            isValidForm = "Maximum " & cLenContactName.ToString & " digit(s) allowed for name!"
            Exit Function
        End If

    End Function
    ''' <summary>
    ''' Saves the form as an update when the ID exists and as an insert otherwise, with every read
    ''' and the write sharing one transaction on cn.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dr As OleDbDataReader = Nothing
        Dim trans As OleDbTransaction = Nothing
        Try
            Dim stValidMsg As String
            stValidMsg = ""
            stValidMsg = isValidForm()
            ' An empty message from isValidForm means every check passed.
            If stValidMsg = "" Then
                Dim cmdSave As New OleDb.OleDbCommand
                Dim blnSave As Boolean
                blnSave = True
                cnSet(cn)
                'use transaction instead of direct update to make sure perfectly updated or rollback
                trans = Me.cn.BeginTransaction(IsolationLevel.ReadCommitted)
                cmdSave.Connection = cn
                cmdSave.Transaction = trans
                ' Whether this ID already has a row decides between the update path and the insert
                ' path below.
                cmdSave.CommandText = "SELECT * FROM tbInternalContacts WHERE fstID=?"
                cmdSave.Parameters.AddWithValue("@fstID", txtID.Text)
                dr = cmdSave.ExecuteReader
                If dr.HasRows Then
                    dr.Close()
                    blnSave = True
                    ' The name must be unique, so the update path looks up who else holds it
                    ' before writing.
                    cmdSave.CommandText = "SELECT * FROM tbInternalContacts WHERE fstName=?"
                    cmdSave.Parameters.Clear()
                    cmdSave.Parameters.AddWithValue("@fstName", txtName.Text)
                    dr = cmdSave.ExecuteReader
                    If dr.HasRows Then
                        dr.Read()
                        ' A match whose ID equals the form's ID is the same contact, so keeping
                        ' the current name still allows the update.
                        If dr.Item("fstID") <> txtID.Text Then
                            blnSave = False
                            MsgBox(txtName.Text & " is already exist in database with id : " & dr(0).ToString & " !!!", MsgBoxStyle.Critical, "Warning")
                        End If
                    Else
                        blnSave = True
                    End If
                    dr.Close()
                    ' When the name belongs to another ID nothing is written, but the commit, grid
                    ' reload and form clearing below still run.
                    If blnSave Then
                        'update existing contact
                        stSQL = "UPDATE tbInternalContacts SET fstName=?,fstAddress=?,fstMobileNo=? WHERE fstID=?"
                        cmdSave.CommandText = stSQL
                        cmdSave.Parameters.Clear()
                        cmdSave.Parameters.AddWithValue("@fstName", txtName.Text)
                        cmdSave.Parameters.AddWithValue("@fstAddress", txtAddress.Text)
                        cmdSave.Parameters.AddWithValue("@fstMobileNo", txtMobileNo.Text)
                        cmdSave.Parameters.AddWithValue("@fstID", txtID.Text)
                        cmdSave.ExecuteNonQuery()
                    End If
                Else
                    'for new contact
                    dr.Close()
                    'check if user is already exist in database, a name is unique 
                    cmdSave.CommandText = "SELECT * FROM tbInternalContacts WHERE fstName=?"
                    cmdSave.Parameters.Clear()
                    cmdSave.Parameters.AddWithValue("@fstName", txtName.Text)
                    dr = cmdSave.ExecuteReader
                    If dr.HasRows Then
                        dr.Read()
                        MsgBox(txtName.Text & " is already exist in database with id : " & dr(0).ToString & " !!!", MsgBoxStyle.Critical, "Warning")
                        dr.Close()
                    Else
                        dr.Close()

                        stSQL = "INSERT INTO tbInternalContacts (fstID,fstName,fstAddress,fstMobileNo) VALUES(?,?,?,?)"
                        cmdSave.CommandText = stSQL
                        cmdSave.Parameters.Clear()
                        cmdSave.Parameters.AddWithValue("@fstID", txtID.Text)
                        cmdSave.Parameters.AddWithValue("@fstName", txtName.Text)
                        cmdSave.Parameters.AddWithValue("@fstAddress", txtAddress.Text)
                        cmdSave.Parameters.AddWithValue("@fstMobileNo", txtMobileNo.Text)
                        cmdSave.ExecuteNonQuery()

                    End If

                End If

                ' The reader may already be closed on every path here; closing it again does no
                ' harm, and it must be closed before Commit.
                dr.Close()
                ' Commit comes only after the last command, so an exception in any earlier step
                ' leaves the catch block to roll everything back.
                trans.Commit()
                cmdSave.Dispose()
                dr = Nothing
                cmdSave = Nothing
                GridReload()
                InitForm()
                txtID.Focus()
            Else
                MsgBox(stValidMsg, MsgBoxStyle.Critical, "Warning")
            End If

        Catch ex As Exception
            ' Errors are reported after the open reader is closed and the unfinished transaction
            ' rolled back. The form keeps what the user typed.
            If dr IsNot Nothing Then dr.Close()
            ' After Commit the transaction's Connection is Nothing, so an error raised later, for
            ' example by GridReload, does not attempt a rollback.
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Attention")
        End Try


    End Sub
    'if double click cell row, show the data to form
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        Dim row As DataGridViewRow
        InitForm()
        ' Uses the grid's current row rather than e.RowIndex; the cells are read by position as
        ' ID, name, address, mobile number.
        row = Me.DataGridView1.CurrentRow
        ' The blank new row, or no current row, has nothing to show.
        If row Is Nothing OrElse row.IsNewRow Then Exit Sub
        txtID.Text = ""
        If Not String.IsNullOrEmpty(row.Cells(0).Value.ToString) Then
            txtID.Text = row.Cells(0).Value
        End If

        txtName.Text = row.Cells(1).Value
        txtAddress.Text = row.Cells(2).Value
        txtMobileNo.Text = row.Cells(3).Value
        row = Nothing
    End Sub
    'event to delete contact
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try


            ' Deletes the contact whose ID is in the text box, not the grid selection, and only
            ' after the user answers Yes.
            If Not String.IsNullOrEmpty(txtID.Text) And txtID.Text <> "" Then
                If MsgBox("Delete this record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Attention") = MsgBoxResult.Yes Then
                    Dim cmdDelete As New OleDb.OleDbCommand
                    cnSet(cn)
                    cmdDelete.Connection = cn
                    stSQL = "DELETE FROM tbInternalContacts WHERE fstID=?"
                    cmdDelete.CommandText = stSQL
                    cmdDelete.Parameters.AddWithValue("@fstID", txtID.Text)
                    ' Runs outside any transaction; an ID with no matching row deletes nothing and
                    ' shows no message.
                    cmdDelete.ExecuteNonQuery()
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


    Private Sub txtSearchID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchID.TextChanged
        'search contact by ID
        Dim stCriteria As String
        stCriteria = txtSearchID.Text
        ' Every keystroke refills the dataset table through FillByCode with the current text,
        ' replacing the rows the grid shows, and an emptied box still makes the call.
        Me.TbInternalContactsTableAdapter.FillByCode(Me.DsGroupsContacts.tbInternalContacts, stCriteria)
        Me.DataGridView1.Refresh()
    End Sub

    Private Sub txtSearchName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchName.TextChanged
        'search contact by name
        Dim stCriteria As String
        stCriteria = txtSearchName.Text
        ' Same as the ID search, but through FillByName with the name text.
        Me.TbInternalContactsTableAdapter.FillByName(Me.DsGroupsContacts.tbInternalContacts, stCriteria)
        Me.DataGridView1.Refresh()
    End Sub
    'delete selected contacts
    Private Sub menuContactDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuContactDelete.Click
        ' Deletes each selected grid row by the value in its first cell, one command per row, on a
        ' separate connection opened from cConStr alone.
        Dim intCount As Integer
        Dim intSelected As Integer
        intCount = DataGridView1.Rows.Count
        intSelected = 0
        Dim cmdDelete As New OleDb.OleDbCommand
        Dim cn As New OleDb.OleDbConnection
        'use the new connection
        cn.ConnectionString = cConStr
        cn.Open()
        cmdDelete.Connection = cn


        If intCount > 0 Then

            ' Walks every row index from 0 to Count-1 and skips rows that are not selected; e.g.
            ' with rows 1 and 4 of 6 selected, two DELETE commands run.
            For intSelected = 0 To intCount - 1

                If DataGridView1.Rows(intSelected).Selected = True Then
                    stSQL = "DELETE FROM tbInternalContacts WHERE fstID=?"
                    cmdDelete.CommandText = stSQL
                    cmdDelete.Parameters.Clear()
                    cmdDelete.Parameters.AddWithValue("@fstID", Convert.ToString(DataGridView1.Rows(intSelected).Cells(0).Value))
                    cmdDelete.ExecuteNonQuery()
                End If
            Next
        End If
        ' Refills the full table after deleting, then hides the first grid column.
        Me.TbInternalContactsTableAdapter.Fill(Me.DsGroupsContacts.tbInternalContacts)
        DataGridView1.Columns(0).Visible = False
        cn.Close()
        cmdDelete.Dispose()
        cmdDelete = Nothing
        cn = Nothing
    End Sub

    'delete all contacts
    Private Sub menuContactDeleteALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuContactDeleteALL.Click
        Dim intCount As Integer
        Dim intSelected As Integer
        intCount = DataGridView1.Rows.Count
        intSelected = 0
        Dim cmdDelete As New OleDb.OleDbCommand
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = cConStr
        cn.Open()
        cmdDelete.Connection = cn
        If intCount > 0 Then
            For intSelected = 0 To intCount - 1

                stSQL = "DELETE FROM tbInternalContacts WHERE fstID=?"
                cmdDelete.CommandText = stSQL
                cmdDelete.Parameters.Clear()
                cmdDelete.Parameters.AddWithValue("@fstID", Convert.ToString(DataGridView1.Rows(intSelected).Cells(0).Value))
                cmdDelete.ExecuteNonQuery()

            Next
        End If
        ' Reloads the unfiltered table, so contacts not shown before the delete reappear, and
        ' hides the first column as the selected-delete does.
        Me.TbInternalContactsTableAdapter.Fill(Me.DsGroupsContacts.tbInternalContacts)
        DataGridView1.Columns(0).Visible = False
        cmdDelete.Dispose()
        cn.Close()
        cn = Nothing
        cmdDelete = Nothing
    End Sub

    ''' <summary>
    ''' Refills the grid and shows any load error in a message box instead of letting it propagate.
    ''' </summary>
    Private Sub FillToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.TbInternalContactsTableAdapter.Fill(Me.DsGroupsContacts.tbInternalContacts)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub txtID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtID.TextChanged

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the ID box; if a row has this ID its name, address and mobile number
    ''' replace the box contents, otherwise the boxes keep what they hold.
    ''' </summary>
    Private Sub txtID_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtID.Validating
        'show contact data if ID is already stored in database
        Dim cmdSelect As New OleDb.OleDbCommand
        Dim dr As OleDbDataReader
        Dim stContactName As String
        Dim stContactAddress As String
        stContactName = ""
        stContactAddress = ""
        cnSet(cn)

        cmdSelect.Connection = cn
        cmdSelect.CommandText = "SELECT * FROM tbInternalContacts WHERE fstID=?"
        cmdSelect.Parameters.AddWithValue("@fstID", txtID.Text)
        cmdSelect.Connection = cn
        ' Reuses cn without a transaction, so this read does not take part in any save.
        dr = cmdSelect.ExecuteReader

        ' With several matching rows the last one read wins; a Null column makes its assignment to
        ' Text fail, and the message box reports it per row.
        While dr.Read
            Try

                txtName.Text = dr.Item("fstName")
                txtAddress.Text = dr.Item("fstAddress")
                txtMobileNo.Text = dr.Item("fstMobileNo")
            Catch exp As Exception
                MsgBox(exp.Message)
            End Try
        End While
        ' e.Cancel is never set, so focus always moves on, whether or not the ID was found.
        dr.Close()
        cmdSelect.Dispose()
        dr = Nothing
        cmdSelect = Nothing

    End Sub

    Private Sub txtMobileNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobileNo.TextChanged

    End Sub

    Private Sub txtMobileNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMobileNo.Validating
        'make sure valid mobile no
        ' Leaving the field replaces the text with the result of GetValidMobileNo. isValidForm
        ' then checks the length of that result.
        txtMobileNo.Text = GetValidMobileNo(txtMobileNo.Text)
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged

    End Sub

   
End Class
