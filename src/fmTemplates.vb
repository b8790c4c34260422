''' <summary>
''' Edits tbTemplates (SMS templates: code and content). The Create SMS tab lists the codes in its
''' template combo boxes and loads the content by code. Changes are written by btnExit.
''' </summary>
Public Class fmTemplates

    Private Sub fmTemplates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Turned off so Fill loads rows that break the dataset's constraints instead of throwing.
        Me.DsSettings.EnforceConstraints = False

        ' Must be set before Fill, which opens this connection.
        Me.TbTemplatesTableAdapter.Connection.ConnectionString = cConStr

        ' Mono's grid needs this before the first Fill (GridOnMono).
        FixBoundGrid(Me.DataGridView1, Me.BindingSource)

        Me.TbTemplatesTableAdapter.Fill(Me.DsSettings.tbTemplates)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.BindingSource.EndEdit()
            Me.TbTemplatesTableAdapter.Update(Me.DsSettings.tbTemplates)

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Warning")
            Exit Sub
        End Try


        Me.Close()
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        BindingSource.Filter = "fstTemplateCode LIKE '%" & fmGroups.EscapeFilterValue(ToolStripTextBox1.Text) & "%'"
    End Sub

    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("Data error", vbCritical, "Attention")
        ' Cancels the failed commit so the bad value is not stored in the row.
        e.Cancel = True
    End Sub

End Class
