''' <summary>
''' A settings form that loads the tbAutoReply table into a grid through a shared BindingSource,
''' filters rows by reply code as the user types, and saves edits back to the database on exit. The
''' connection string must be set and the grid prepared before the first Fill, and the save only
''' closes the form when Update succeeds.
''' </summary>
Public Class fmAutoReply

    Private Sub fmAutoReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With constraints off, Fill does not throw if loaded rows break the dataset's schema
        ' rules.
        Me.DsSettings.EnforceConstraints = False
        Me.TbAutoReplyTableAdapter.Connection.ConnectionString = Constanta.cConStr
        ' Mono's grid needs this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.BindingSource)
        Me.TbAutoReplyTableAdapter.Fill(Me.DsSettings.tbAutoReply)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' Commits the grid's pending edit to the table so that Update sees it.
            Me.BindingSource.EndEdit()
            Me.TbAutoReplyTableAdapter.Update(Me.DsSettings.tbAutoReply)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ERROR")
            ' The form stays open when the save fails, so the edits can be corrected.
            Exit Sub
        End Try
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Data error", MsgBoxStyle.Critical, "Attention")
        ' Cancels the failed operation so the bad value is not committed.
        e.Cancel = True
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        Dim search As String = ""
        ' Characters that are special to the LIKE filter are escaped, so "a%b'" becomes "a[%]b''"
        ' and matches literally.
        For Each ch As Char In ToolStripTextBox1.Text
            If ch = "["c OrElse ch = "]"c OrElse ch = "*"c OrElse ch = "%"c Then
                search &= "[" & ch & "]"
            ElseIf ch = "'"c Then
                search &= "''"
            Else
                search &= ch
            End If
        Next
        ' The escaped text is wrapped in % on both sides, so it matches codes that contain it
        ' anywhere.
        BindingSource.Filter = "fstReplyCode LIKE '%" & search & "%'"
    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating

    End Sub

    Private Sub DataGridView1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DataGridView1.Validating

    End Sub
End Class
