' A group list is shown in a bound grid, filtered by code, and shows the member count for the
' selected group. Deleting a group also deletes its rows in the dependent tables, and renaming a
' group code carries the new code to tbGroupMembers and tbContacts. The grid's validation events
' record each cell's value before and after editing as a pair in arCode. RowValidated calls
' SaveData when the current pair differs. SaveData writes the adapter changes, applies the
' renames, and then calls CreateArray to reload the data and clear every pair.
Imports System.Data.OleDb

Public Class fmGroups

    ''' <summary>
    ''' Each row is one slot: column 1 holds the value captured in CellValidating, column 2 the
    ''' edited value from CellValidated, and column 0 is not used.
    ''' </summary>
    Private arCode(1, 2) As String
    ''' <summary>
    ''' -1 means no slot is in use yet; FindDataArray and SaveData scan slots 0 to this value.
    ''' </summary>
    Private inIndex As Integer = -1
    ''' <summary>The slot of the cell being validated; inIndex stays the last slot in use.</summary>
    Private inCurrent As Integer = -1
    ''' <summary>
    ''' Holds the number of rows loaded, which sets the starting size of arCode.
    ''' </summary>
    Private lnTotRec As Long = 0
    ''' <summary>
    ''' Set only when CellValidating captured a value, so CellValidated never writes a new value
    ''' into a slot for a DBNull cell.
    ''' </summary>
    Private blOK As Boolean = False


    ''' <summary>
    ''' Resets both slot indexes and reloads tbGroups. It then sizes arCode to the loaded row count;
    ''' for 5 groups ReDim arCode(5, 2) gives rows 0 to 5, so six cells fit before the array must
    ''' grow.
    ''' </summary>
    Private Sub CreateArray()
        Dim inI As Long = 0
        inIndex = -1
        inCurrent = -1

        ' Clearing first makes the reload start from an empty dataset instead of merging into rows
        ' already there.
        Me.DsGroupsContacts.Clear()

        TbGroupsTableAdapter.Connection.ConnectionString = cConStr
        TbGroupsTableAdapter.Fill(Me.DsGroupsContacts.tbGroups)

        lnTotRec = Me.DsGroupsContacts.tbGroups.Rows.Count
        ' ReDim discards every earlier pair, so nothing recorded before a reload survives it.
        ReDim arCode(lnTotRec, 2)

        For inI = 0 To lnTotRec - 1
            arCode(inI, 1) = ""
            arCode(inI, 2) = ""
        Next inI
    End Sub

    Private Sub fmGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono's grid needs this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.bsGroupsContacts)
        Call CreateArray()
    End Sub

    ''' <summary>
    ''' Wraps LIKE wildcards and brackets in brackets and doubles single quotes, so the text is
    ''' matched literally inside the quoted filter; "a'b%" becomes "a''b[%]" and Nothing becomes "".
    ''' </summary>
    Friend Shared Function EscapeFilterValue(ByVal stValue As String) As String
        Dim sbResult As New System.Text.StringBuilder
        If stValue Is Nothing Then Return ""
        For Each chValue As Char In stValue
            Select Case chValue
                Case "["c, "]"c, "*"c, "%"c
                    sbResult.Append("[").Append(chValue).Append("]")
                Case "'"c
                    sbResult.Append("''")
                Case Else
                    sbResult.Append(chValue)
            End Select
        Next
        Return sbResult.ToString()
    End Function

    Private Sub txtSearchbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchbox.TextChanged
        ' The % on both sides make this a substring match on the group code.
        Me.bsGroupsContacts.Filter = "fstGroupCode LIKE '%" + EscapeFilterValue(txtSearchbox.Text) + "%'"
    End Sub

    Private Sub SaveData()
        Dim inI As Integer = 0
        Dim lnDummy As Long
        Dim odCommand As New OleDbCommand
        Dim odConnection As New OleDbConnection

        ' The grid's changes, including new codes and removed rows, are written to tbGroups before
        ' the dependent tables are renamed.
        TbGroupsTableAdapter.Update(Me.DsGroupsContacts.tbGroups)

        odConnection.ConnectionString = cConStr
        odConnection.Open()

        odCommand.Connection = odConnection

        If inIndex >= 0 Then
            'save to db
            For inI = 0 To inIndex
                Try
                    ' Slots that captured an old value but never received a new one are skipped.
                    If arCode(inI, 1) <> "" And arCode(inI, 2) <> "" Then
                        If arCode(inI, 1) <> arCode(inI, 2) Then
                            odCommand.CommandText = "UPDATE tbGroupMembers SET " + _
                                    "fstGroupCode=? " + _
                                    "WHERE fstGroupCode=?"
                            odCommand.Parameters.Clear()
                            ' OleDb binds ? markers by position, not by name, so the new code must
                            ' be added before the old code to match SET then WHERE.
                            odCommand.Parameters.AddWithValue("@NewGroupCode", arCode(inI, 2))
                            odCommand.Parameters.AddWithValue("@OldGroupCode", arCode(inI, 1))
                            lnDummy = odCommand.ExecuteScalar

                            odCommand.CommandText = "UPDATE tbContacts SET " + _
                                    "fstGroupCode=? " + _
                                    "WHERE fstGroupCode=?"
                            odCommand.Parameters.Clear()
                            odCommand.Parameters.AddWithValue("@NewGroupCode", arCode(inI, 2))
                            odCommand.Parameters.AddWithValue("@OldGroupCode", arCode(inI, 1))
                            lnDummy = odCommand.ExecuteScalar

                        End If
                    End If

                Catch ex As Exception
                    ' A failure is shown for that slot only; the loop goes on to the next slot.
                    MsgBox(ex.Message)
                End Try
            Next
        End If

        odCommand.Dispose()
        odConnection.Close()
        ' Reloading clears all pairs, so the same renames are not run again on the next SaveData.
        Call CreateArray()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Any pending renames are saved before the form closes.
        Call SaveData()
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' A DBNull first cell gives an empty string here, so the delete button stays off for rows
        ' without a code.
        If String.IsNullOrEmpty(Me.DataGridView1.CurrentRow.Cells(0).Value.ToString()) = False Then
            Me.BindingNavigatorDeleteItem.Enabled = True
        Else
            Me.BindingNavigatorDeleteItem.Enabled = False
        End If
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox(e.Exception.Message)
    End Sub

    Private Sub btnMembers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMembers.Click
        ' Opens the members form for the selected code without blocking this form; btnView_Click
        ' does the same with True.
        Dim frGrpMember As New fmGroupMembers(DataGridView1.CurrentRow.Cells(0).Value, False)
        frGrpMember.Show()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Try

            ' The grid's placeholder row for adding (where the grid shows one) is a row too, and
            ' counts no members.
            If Me.DataGridView1.CurrentRow IsNot Nothing Then
                If Not Me.DataGridView1.CurrentRow.IsNewRow Then
                    Dim odConnection As New OleDbConnection
                    Dim odCommand As New OleDbCommand
                    Dim lnTotal As Long = 0

                    odConnection.ConnectionString = cConStr
                    odConnection.Open()

                    odCommand.Connection = odConnection

                    ' COUNT of fstMobileNo counts only the group's member rows whose mobile number
                    ' is not null.
                    odCommand.CommandText = "SELECT COUNT(fstMobileNo) AS finTotal FROM tbGroupMembers WHERE fstGroupCode=?"
                    odCommand.Parameters.AddWithValue("@GroupCode", CStr(Me.DataGridView1.CurrentRow.Cells(0).Value))

                    ' Any error, including a failed connection, is caught below without a message,
                    ' and the label keeps its previous text.
                    lnTotal = odCommand.ExecuteScalar

                    Me.lblMembersCount.Text = "Total : " + lnTotal.ToString + " member(s)"

                    odCommand.Dispose()
                    odConnection.Close()
                    odConnection.Dispose()

                    odCommand = Nothing
                    odConnection = Nothing
                Else
                    Me.lblMembersCount.Text = "Total : 0 member"
                End If

            Else
                Me.lblMembersCount.Text = "Total : 0 member"
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub BindingNavigatorDeleteItem_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.CheckStateChanged

    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        If String.IsNullOrEmpty(Me.DataGridView1.CurrentRow.Cells(0).Value.ToString()) = False Then
            ' Runs only for a row with a code, and only after the user confirms.
            If MsgBox("Delete this group and it's member(s) ?", vbYesNo + vbQuestion) = MsgBoxResult.Yes Then
                Dim lnTotal As Long = Me.DataGridView1.Rows.Count
                Dim lnI As Long = 0
                Dim odCommand As New OleDbCommand
                Dim odConnection As New OleDbConnection

                If lnTotal > 0 Then
                    Try
                        odConnection.ConnectionString = cConStr
                        odConnection.Open()

                        odCommand.Connection = odConnection
                        ' The single parameter is reused by all three DELETEs, since each
                        ' statement has exactly one marker.
                        odCommand.Parameters.AddWithValue("@GroupCode", CStr(Me.DataGridView1.CurrentRow.Cells(0).Value))

                        odCommand.CommandText = "DELETE FROM tbGroupMembers WHERE fstGroupCode=?"
                        ' If any DELETE fails, the later ones and the RemoveCurrent call are
                        ' skipped.
                        odCommand.ExecuteNonQuery()

                        odCommand.CommandText = "DELETE FROM tbContacts WHERE fstGroupCode=?"
                        odCommand.ExecuteNonQuery()

                        odCommand.CommandText = "DELETE FROM tbContactsUnsub WHERE fstGroupCode=?"
                        odCommand.ExecuteNonQuery()

                        ' This removes the tbGroups row only from the dataset; the database row
                        ' goes when SaveData next runs the adapter Update.
                        bsGroupsContacts.RemoveCurrent()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

                odCommand.Dispose()
                odConnection.Close()
                odCommand = Nothing
                odConnection = Nothing
            End If
        End If
    End Sub

    Private Sub DataGridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.GotFocus
        Try
            ' Same rule as CellEnter, but errors are ignored, for example when there is no current
            ' row.
            If String.IsNullOrEmpty(Me.DataGridView1.CurrentRow.Cells(0).Value.ToString()) = False _
            Then
                Me.BindingNavigatorDeleteItem.Enabled = True
            Else
                Me.BindingNavigatorDeleteItem.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Searches column 1 of slots 0 to inIndex in order and returns the first match, or -1 when no
    ''' slot holds the value.
    ''' </summary>
    Private Function FindDataArray(ByVal stValue As String) As Integer
        Dim inI As Integer = 0
        Dim inRow As Integer
        Dim blFound As Boolean = False

        Try
            For inI = 0 To inIndex
                If arCode(inI, 1) = stValue Then
                    inRow = inI
                    blFound = True
                    Exit For
                End If
            Next
            If blFound = False Then
                inRow = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return inRow
    End Function

    Private Sub DataGridView1_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        Dim inReturn As Integer = 0
        blOK = False
        Try
            ' A DBNull cell takes no slot and leaves blOK False.
            If IsDBNull(Me.DataGridView1.CurrentCell.Value) = False Then
                inReturn = FindDataArray(Me.DataGridView1.CurrentCell.Value)
                If inReturn = -1 Then
                    '-- Not found, so add in the end of row and save it. Every cell left takes a
                    '   slot, edited or not, so a full table grows by a row and keeps its pairs.
                    If inIndex = UBound(arCode, 1) Then
                        Dim arOld(,) As String = arCode
                        ReDim arCode(inIndex + 1, 2)
                        Array.Copy(arOld, arCode, arOld.Length)
                    End If
                    inIndex = inIndex + 1
                    inCurrent = inIndex
                Else
                    '--We save it based on row no
                    inCurrent = inReturn
                End If

                blOK = True

                ' This stores the value the cell held before editing, the old code that SaveData
                ' matches in its WHERE clauses.
                arCode(inCurrent, 1) = Me.DataGridView1.CurrentCell.Value
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValidated
        If blOK = True Then
            If IsDBNull(Me.DataGridView1.CurrentCell.Value) = False Then
                ' The edited text is the new value; Mono raises CellValidated before it stores
                ' the value in the cell. Stored next to the old one captured above.
                arCode(inCurrent, 2) = Me.DataGridView1.CurrentCell.EditedFormattedValue
            End If
        End If
    End Sub

    Private Sub DataGridView1_RowValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowValidated
        ' inCurrent is -1 right after CreateArray, so leaving a row with no recorded cell does not
        ' save.
        If inCurrent >= 0 Then
            ' For example, the pair ("SALES","SALE2") differs, so SaveData renames every pending
            ' pair, not just this one, and then resets inCurrent.
            If arCode(inCurrent, 1) <> arCode(inCurrent, 2) Then
                Call SaveData()
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Dim frGrpMember As New fmGroupMembers(DataGridView1.CurrentRow.Cells(0).Value, True)
        frGrpMember.Show()
    End Sub
End Class
