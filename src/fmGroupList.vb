' Lets the user pick groups from a grid of group rows and adds the chosen rows' values to the main
' controller's list box. Load binds and fills the grid, the toolbar text box filters the rows by
' group code, and OK copies the checked rows.
Imports System.Data.OleDb
Imports ADODB
Public Class fmGroupList

    Private Sub fmGroupList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The adapter must have the shared connection string before the Fill below runs.
        Me.TrGroupMembersTempTableAdapter.Connection.ConnectionString = cConStr
        ' Mono's grid and search box need this before the first Fill (GridOnMono).
        FixBoundGrid(Me.dgGroup, Me.BindingSource)
        Me.TrGroupMembersTempTableAdapter.FillByGroupOnly(Me.DsGroupsContacts.trGroupMembersTemp)


    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim rowCount As Long
        Dim iRow As Long

        rowCount = dgGroup.RowCount
        ' RowCount covers only rows left by the current filter. Rows whose second cell converts to
        ' True are copied, and the list box is not cleared, so picking again adds duplicates.
        For iRow = 0 To rowCount - 1
            If dgGroup.Rows(iRow).Cells(1).Value Then
                fmMainController.lstBox.Items.Add(dgGroup.Rows(iRow).Cells(2).Value)
            End If
        Next
        Me.Close()

    End Sub

    Private Sub ToolStripTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click

    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        ' Quotes are doubled and [ ] * % are bracketed so typed text matches literally: typing a%b
        ' gives fstGroupCode LIKE '%a[%]b%', and empty text matches every non-null code.
        Dim searchText As New System.Text.StringBuilder()
        For Each ch As Char In ToolStripTextBox1.Text
            If ch = "'"c Then
                searchText.Append("''")
            ElseIf "[]*%".IndexOf(ch) >= 0 Then
                searchText.Append("[" & ch & "]")
            Else
                searchText.Append(ch)
            End If
        Next
        BindingSource.Filter = "fstGroupCode LIKE '%" + searchText.ToString() + "%'"
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        If MsgBox("Delete this group and it's members ?", MsgBoxStyle.Question + _
                  MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            MsgBox(e.ToString)
        End If
    End Sub

    Private Sub dgGroup_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGroup.CellContentClick

    End Sub
End Class
