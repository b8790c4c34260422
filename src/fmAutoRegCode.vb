''' <summary>
''' Lets the user view, search and edit the tbAutoReg table through a bound grid. Load points the
''' adapter at the shared connection and fills the dataset, the search box rebuilds the binding
''' filter on every keystroke, and Exit saves pending edits before closing.
''' </summary>
Public Class fmAutoRegCode

    Private Sub fmAutoRegCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turned off so Fill loads rows even when they break the dataset's constraints.
        DsSettings.EnforceConstraints = False
        TbAutoRegTableAdapter.Connection.ConnectionString = cConStr
        ' Mono's grid needs this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.BindingSource)
        Me.TbAutoRegTableAdapter.Fill(Me.DsSettings.tbAutoReg)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' If Update fails, the message is shown and the form stays open.
            Me.BindingSource.EndEdit()
            Me.TbAutoRegTableAdapter.Update(Me.DsSettings.tbAutoReg)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub


    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

  
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Data error", MsgBoxStyle.Critical, "Attention")
        ' Cancelling keeps the bad value from being committed.
        e.Cancel = True

    End Sub

  
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        Dim searchText As String = ""
        For Each ch As Char In ToolStripTextBox1.Text
            ' Brackets make LIKE treat wildcards literally: typing 5% gives filter LIKE '%5[%]%'.
            If ch = "*"c OrElse ch = "%"c OrElse ch = "["c OrElse ch = "]"c Then
                searchText &= "[" & ch & "]"
            ElseIf ch = "'"c Then
                ' Doubling keeps the quote inside the filter's string literal.
                searchText &= "''"
            Else
                searchText &= ch
            End If
        Next
        ' Empty text yields LIKE '%%', showing all rows.
        BindingSource.Filter = "fstAutoRegCode LIKE '%" & searchText & "%'"
    End Sub

    Private Sub DataGridView1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating

    End Sub

 
    Private Sub DataGridView1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DataGridView1.Validating

    End Sub
End Class
