''' <summary>
''' A contact picker dialog that loads contacts into a grid, lets the user narrow them by number or
''' name, and copies the ticked entries' numbers into a recipient box on the main controller form.
''' On load, the table adapter is pointed at the shared connection string and fills a dataset table,
''' which the grid shows through the binding source. Each search box replaces the binding source's
''' whole filter, so only one search is active at a time. The constructor's source code decides
''' which recipient box OK writes to.
''' </summary>
Public Class fmContactList
    ''' <summary>
    ''' Read by OK: "1", "2" or "3" selects a recipient box. Any other value, including the default
    ''' empty string, only closes the form.
    ''' </summary>
    Dim stSourceCall As String = ""

    Sub New(ByVal stSource As String)
        InitializeComponent()
        Me.stSourceCall = stSource
    End Sub
    Private Sub fmContactList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TrGroupMembersTempTableAdapter.Connection.ConnectionString = Constanta.cConStr
        ' Mono's grid and search boxes need this before the first Fill (GridOnMono).
        FixBoundGrid(Me.dgContact, Me.BindingSource)
        Me.TrGroupMembersTempTableAdapter.FillByContactsTable(Me.DsGroupsContacts.trGroupMembersTemp)

        Me.dgContact.Refresh()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    Private Sub toolStripSearchNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripSearchNo.Click

    End Sub

    Private Sub toolStripSearchNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolStripSearchNo.TextChanged
        ' Typing 07 gives fstMobileNo LIKE '%07%', which matches the text anywhere in the number.
        Me.BindingSource.Filter = "fstMobileNo LIKE '%" + EscapeFilterValue(toolStripSearchNo.Text) + "%'"
    End Sub

    Private Sub ToolStripSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSearchName.Click

    End Sub

    Private Sub ToolStripSearchName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSearchName.TextChanged
        Me.BindingSource.Filter = "fstContactName LIKE '%" + EscapeFilterValue(ToolStripSearchName.Text) + "%'"
    End Sub

    ''' <summary>
    ''' Makes user text literal inside a LIKE pattern. A quote is doubled so it can't end the string
    ''' literal. Wildcard and bracket characters are wrapped in brackets. Example: 50%'s becomes
    ''' 50[%]''s.
    ''' </summary>
    Private Function EscapeFilterValue(ByVal stValue As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each ch As Char In stValue
            Select Case ch
                Case "'"c
                    sb.Append("''")
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Only grid rows are scanned, so ticked contacts hidden by the current filter are not
        ' added.
        Dim lgRowCount As Long = Me.dgContact.RowCount()
        Dim lg As Long = 0

        Select Case Me.stSourceCall
            Case "1"
                ' Adds a line break to a non-empty box that lacks one, so the first added number
                ' starts on its own line. An empty box gets nothing prepended.
                If fmMainController.txtToMobileNo.TextLength > 0 Then
                    If Microsoft.VisualBasic.Right(fmMainController.txtToMobileNo.Text, 2) <> vbCrLf Then
                        fmMainController.txtToMobileNo.Text = fmMainController.txtToMobileNo.Text & vbCrLf
                    End If
                End If

                For lg = 0 To lgRowCount - 1
                    If Me.dgContact.Rows(lg).Cells(1).Value Then
                        ' Each number is followed by a line break. Example: box "123" plus ticked
                        ' 456 becomes "123", CRLF, "456", CRLF.
                        fmMainController.txtToMobileNo.Text = fmMainController.txtToMobileNo.Text + Me.dgContact.Rows(lg).Cells(4).Value & vbCrLf
                    End If
                Next
            ' Same steps as case "1", applied to the second recipient box.
            Case "2"
                If fmMainController.txtToMobileNo1.TextLength > 0 Then
                    If Microsoft.VisualBasic.Right(fmMainController.txtToMobileNo1.Text, 2) <> vbCrLf Then
                        fmMainController.txtToMobileNo1.Text = fmMainController.txtToMobileNo1.Text & vbCrLf
                    End If
                End If

                For lg = 0 To lgRowCount - 1
                    If Me.dgContact.Rows(lg).Cells(1).Value Then
                        fmMainController.txtToMobileNo1.Text = fmMainController.txtToMobileNo1.Text + Me.dgContact.Rows(lg).Cells(4).Value & vbCrLf
                    End If
                Next
            ' Same steps again, for the third recipient box.
            Case "3"
                If fmMainController.txtToMobileNo2.TextLength > 0 Then
                    If Microsoft.VisualBasic.Right(fmMainController.txtToMobileNo2.Text, 2) <> vbCrLf Then
                        fmMainController.txtToMobileNo2.Text = fmMainController.txtToMobileNo2.Text & vbCrLf
                    End If
                End If

                For lg = 0 To lgRowCount - 1
                    If Me.dgContact.Rows(lg).Cells(1).Value Then
                        fmMainController.txtToMobileNo2.Text = fmMainController.txtToMobileNo2.Text + Me.dgContact.Rows(lg).Cells(4).Value & vbCrLf
                    End If
                Next
        End Select

        ' Closes whether or not any row was ticked.
        Me.Close()
    End Sub

End Class
