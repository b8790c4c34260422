' Lets the user choose which contacts belong to one group, using trGroupMembersTemp as a working
' copy. Load fills that table with the group's members ticked and, unless view-only, every other
' contact unticked, then loads it into the dataset shown in dgridContact. dgSelected is a separate
' list of mobile number and name, filled in code. Ticks reach the temp table when the grid loses
' focus or on save, and Remove clears them there directly. Save replaces the group's rows in
' tbGroupMembers with the ticked rows of dgridContact, so dgSelected itself is never saved.
Imports System.Data.OleDb

Imports QuabelixFormat

Public Class fmGroupMembers

    ''' <summary>
    ''' Connection string used by Load and Save; Remove reads cConStr directly.
    ''' </summary>
    Dim stConStr = cConStr
    Dim stSQL As String
    ''' <summary>
    ''' Set by the constructor; when True, Load lists only the current members in the contact grid.
    ''' </summary>
    Dim blView As Boolean = False
    ''' <summary>
    ''' stPara is the group code; it is kept in txtGroupCode, which Load and Save read as the key.
    ''' </summary>
    Public Sub New(ByVal stPara As String, ByVal blViewOnly As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        txtGroupCode.Text = stPara
        lblGroupInfo.Text = "selected members for group " & stPara
        blView = blViewOnly
    End Sub
    Private Sub fmGroupMembers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim cmd1 As New OleDb.OleDbCommand
        Dim rd As OleDbDataReader

        Dim stSelectName As String = ""

        con.ConnectionString = stConStr
        con.Open()
        cmd.Connection = con
        cmd1.Connection = con
        ' The temp table is emptied on every load, so each opening rebuilds it from the database
        ' and any unsaved ticks from an earlier opening are lost.
        'delete all data in the group temp table
        cmd1.CommandText = "DELETE FROM trGroupMembersTemp"
        cmd1.ExecuteNonQuery()
        'populate all group member of that particuliar group
        cmd.CommandText = "SELECT fstOriGroupCode,fstMobileNo,fstContactName FROM qGroupMembers WHERE " & _
        "fstGroupCode=? ORDER BY fstGroupCode"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", txtGroupCode.Text)
        rd = cmd.ExecuteReader
        While rd.Read() = True

            ' A member with no contact name is stored and shown with the placeholder ???, so the
            ' temp row and the dgSelected row carry the same name.
            stSelectName = "???"
            If Not String.IsNullOrEmpty(rd(2).ToString) Then
                stSelectName = CType(rd(2), String)
            End If

            stSQL = "INSERT INTO trGroupMembersTemp (fblSelect,fstGroupCode,fstMobileNo,fstContactName)" & _
            " VALUES(TRUE,?,?,?)"
            cmd1.CommandText = stSQL
            cmd1.Parameters.Clear()
            ' The temp row takes its group code from fstOriGroupCode, not from the code being
            ' edited.
            cmd1.Parameters.AddWithValue("?", CType(rd(0), String))
            cmd1.Parameters.AddWithValue("?", rd(1).ToString)
            cmd1.Parameters.AddWithValue("?", stSelectName)
            cmd1.ExecuteNonQuery()
            ' dgSelected gets the mobile number first, then the name; Remove reads column 0 as the
            ' mobile number.
            dgSelected.Rows.Add(rd(1), stSelectName)
        End While
        rd.Close()


        'populate all contact
        If blView = False Then
            ' The left join with the Is Null test keeps only contacts whose mobile number is not
            ' yet in the temp table, so members are not listed twice; for example, 50 contacts of
            ' which 5 are members adds 45 unticked rows.
            cmd.CommandText = "SELECT tbContacts.fstGroupCode, tbContacts.fstMobileNo, tbContacts.fstContactName, " & _
                                "trGroupMembersTemp.finRecID FROM tbContacts LEFT JOIN trGroupMembersTemp ON " & _
                                "tbContacts.fstMobileNo = trGroupMembersTemp.fstMobileNo WHERE " & _
                                "(((trGroupMembersTemp.finRecID) Is Null));"
            cmd.Parameters.Clear()
            rd = cmd.ExecuteReader
            While rd.Read() = True
                stSQL = "INSERT INTO trGroupMembersTemp (fblSelect,fstGroupCode,fstMobileNo,fstContactName)" & _
                 " VALUES(FALSE,?,?,?)"
                cmd1.CommandText = stSQL
                cmd1.Parameters.Clear()
                cmd1.Parameters.AddWithValue("?", rd(0).ToString)
                cmd1.Parameters.AddWithValue("?", rd(1).ToString)
                cmd1.Parameters.AddWithValue("?", rd(2).ToString)
                cmd1.ExecuteNonQuery()
            End While

            rd.Close()
        End If

        ' The adapter is pointed at the same database before Fill, so the grid shows the rows just
        ' written.
        TrGroupMembersTempTableAdapter.Connection.ConnectionString = cConStr
        Me.TrGroupMembersTempTableAdapter.Fill(Me.DsGroupsContacts.trGroupMembersTemp)

        con.Close()
        cmd.Dispose()
        con.Dispose()
        rd = Nothing

    End Sub
    Private Function InList(ByVal stNo As String) As Boolean
        Dim blFound As Boolean = False
        Return blFound
    End Function

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim i, rc As Long
        Dim r As Long

        r = dgridContact.RowCount
        rc = dgSelected.RowCount

        i = 0

        ' Empties dgSelected by removing the current row once for each row counted, then rebuilds
        ' it from the ticks.
        For i = 0 To rc - 1 Step 1
            'loop in current grid and remove all the row
            dgSelected.Rows.Remove(dgSelected.CurrentRow)
        Next

        ' Only rows present in dgridContact are read, so ticked rows hidden by a search are not
        ' added; column 1 holds the tick, columns 3 and 4 the mobile number and name.
        For i = 0 To r - 1 Step 1
            If CBool(dgridContact.Rows(i).Cells(1).Value) Then
                dgSelected.Rows.Add(dgridContact.Rows(i).Cells(3).Value, dgridContact.Rows(i).Cells(4).Value)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Each keystroke reloads the temp rows through the adapter's mobile-number query, using the
    ''' typed text.
    ''' </summary>
    Private Sub txtSearchMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchMobile.TextChanged
        'change data source filter
        Me.TrGroupMembersTempTableAdapter.FillByMobileNo(DsGroupsContacts.trGroupMembersTemp, txtSearchMobile.Text)
        Me.dgridContact.Refresh()

    End Sub

    ''' <summary>
    ''' Each keystroke reloads the temp rows through the adapter's contact-name query, using the
    ''' typed text.
    ''' </summary>
    Private Sub txtSearchName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchName.TextChanged
        Me.TrGroupMembersTempTableAdapter.FillByContactName(DsGroupsContacts.trGroupMembersTemp, txtSearchName.Text)
        Me.dgridContact.Refresh()

    End Sub

    Private Sub dgridContact_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgridContact.CellContentClick
        ' EndEdit commits the checkbox click into the cell; moving the binding position then ends
        ' the row edit, so the tick reaches the data table before it is written back.
        dgridContact.EndEdit()
        BindingSource.MoveNext()

    End Sub

    Private Sub dgridContact_CellErrorTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellErrorTextNeededEventArgs) Handles dgridContact.CellErrorTextNeeded


    End Sub

    Private Sub dgridContact_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgridContact.CurrentCellDirtyStateChanged


    End Sub

    Private Sub dgridContact_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgridContact.Leave
        Dim r As Long = 0

        ' Writes pending ticks to trGroupMembersTemp when focus leaves the grid, so they are in
        ' the table before a search or Remove reloads the dataset.
        r = Me.TrGroupMembersTempTableAdapter.Update(Me.DsGroupsContacts.trGroupMembersTemp)

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim i As Long
        Dim r As Long
        ' The ticks are written back to the temp table and all of its rows loaded again, so rows
        ' hidden by a search are read too.
        Me.BindingSource.EndEdit()
        Me.TrGroupMembersTempTableAdapter.Update(Me.DsGroupsContacts.trGroupMembersTemp)
        Me.TrGroupMembersTempTableAdapter.Fill(Me.DsGroupsContacts.trGroupMembersTemp)
        r = dgridContact.RowCount

        i = 0

        Dim con As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        Dim stMobileNo As String = ""

        con.ConnectionString = stConStr
        con.Open()
        cmd.Connection = con

        ' The group's membership is replaced as a whole: all its rows are deleted, then one row is
        ' inserted per ticked grid row; for example, 4 ticked rows out of 30 inserts 4 members.
        cmd.CommandText = "DELETE FROM tbGroupMembers WHERE fstGroupCode=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", txtGroupCode.Text)
        cmd.ExecuteNonQuery()

        For i = 0 To r - 1 Step 1
            If CBool(dgridContact.Rows(i).Cells(1).Value) Then
                stMobileNo = CType(dgridContact.Rows(i).Cells(3).Value, String)
                stSQL = "INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES(?,?)"
                cmd.CommandText = stSQL
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", txtGroupCode.Text)
                ' A missing mobile number is stored as an empty string.
                cmd.Parameters.AddWithValue("?", If(stMobileNo, ""))
                cmd.ExecuteNonQuery()
            End If
        Next

        con.Close()
        cmd.Dispose()
        con.Dispose()

        ' The form closes only after every insert has run.
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim i, r As Long
        Dim stMobileNo As String = ""

        r = dgSelected.RowCount

        i = 0

        Dim cmd1 As New OleDb.OleDbCommand
        Dim con As New OleDb.OleDbConnection

        con.ConnectionString = cConStr
        con.Open()

        cmd1.Connection = con

        If r > 0 Then
            Do
                ' Example with rows 1 and 2 of 4 selected: at i=0 nothing is removed and
                ' GetNextRow gives 1; row 1 is removed, old row 2 moves up, i drops to 0 and
                ' GetNextRow gives 1 again; after that removal it returns -1 and the loop ends.
                If dgSelected.Rows(i).Selected Then
                    stMobileNo = dgSelected.Rows(i).Cells(0).Value

                    dgSelected.Rows.Remove(dgSelected.Rows(i))

                    ' The tick is cleared by mobile number, so every temp row with that number is
                    ' unticked. This happens in the table rather than the dataset, so the Fill
                    ' below is what updates the contact grid.
                    cmd1.CommandText = "UPDATE trGroupMembersTemp SET fblSelect=FALSE WHERE fstMobileNo=?"
                    cmd1.CommandType = CommandType.Text
                    cmd1.Parameters.Clear()
                    cmd1.Parameters.AddWithValue("?", If(stMobileNo, ""))
                    cmd1.ExecuteNonQuery()

                    'the next row has moved up into this index
                    i = i - 1
                End If
                i = dgSelected.Rows.GetNextRow(i, DataGridViewElementStates.Selected)
            Loop While i >= 0
        End If

        'refresh data adapter
        Me.TrGroupMembersTempTableAdapter.Fill(Me.DsGroupsContacts.trGroupMembersTemp)

        Me.dgridContact.Refresh()

        con.Close()
        cmd1.Dispose()
        con.Dispose()
    End Sub

End Class
