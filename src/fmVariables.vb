''' <summary>
''' Shows the tbVariables settings table in a bound grid, with a search box that filters it and an
''' exit button that saves edits back to the database. On load, the table adapter gets the
''' connection string and fills the dataset. Filter text is escaped into a LIKE pattern on
''' fstVariable, and exit commits the pending edit before Update.
''' </summary>
Public Class fmVariables

    Private Sub fmVariables_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub fmVariables_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Turned off before Fill so rows that break the dataset's schema constraints load instead
        ' of throwing.
        Me.DsSettings.EnforceConstraints = False

        Me.TbVariablesTableAdapter.Connection.ConnectionString = cConStr

        ' Mono's grid needs this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.BindingSource)

        Me.TbVariablesTableAdapter.Fill(Me.DsSettings.tbVariables)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' Commits the grid's in-progress row edit to the table first; otherwise Update would
            ' miss it.
            Me.BindingSource.EndEdit()
            Me.TbVariablesTableAdapter.Update(Me.DsSettings.tbVariables)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Warning")
            ' Leaves the form open on a failed save so the edits are not lost.
            Exit Sub
        End Try


        Me.Close()
    End Sub

    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click

    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        Dim pattern As New System.Text.StringBuilder()
        ' Brackets around [, ], * and % make them literal in LIKE, and ' is doubled to stay inside
        ' the quoted literal, so typing 50% gives "fstVariable LIKE '%50[%]%'".
        For Each ch As Char In ToolStripTextBox1.Text
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    pattern.Append("[").Append(ch).Append("]")
                Case "'"c
                    pattern.Append("''")
                Case Else
                    pattern.Append(ch)
            End Select
        Next
        BindingSource.Filter = "fstVariable LIKE '%" & pattern.ToString() & "%'"
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Data error", vbCritical, "Attention")
        e.Cancel = True
    End Sub

    Private Sub BindingNavigator_RefreshItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigator.RefreshItems

    End Sub
End Class
