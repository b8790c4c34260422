''' <summary>
''' Lists tbContactsUnsub, the numbers that unsubscribed. Deleting a row takes the number off the
''' list, so it can be added as a contact and receive SMS again. Deletions are written by btnExit.
''' </summary>
Public Class fmUnsubContacts

    Private Sub fmUnsubContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With constraint checks off, rows that break the dataset schema are still loaded.
        Me.DsGroupsContacts.EnforceConstraints = False
        Me.TbContactsUnsubTableAdapter.Connection.ConnectionString = Constanta.cConStr
        ' Mono's grid and search box need this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.BindingSource)
        Me.TbContactsUnsubTableAdapter.Fill(Me.DsGroupsContacts.tbContactsUnsub)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.BindingSource.EndEdit()
            Me.TbContactsUnsubTableAdapter.Update(Me.DsGroupsContacts.tbContactsUnsub)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Data error", MsgBoxStyle.Critical, "Attention")
        e.Cancel = True
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        BindingSource.Filter = "fstMobileNo LIKE '%" & fmGroups.EscapeFilterValue(ToolStripTextBox1.Text) & "%'"
    End Sub

End Class
