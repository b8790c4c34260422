Imports TeldaRel

''' <summary>The maintenance forms' jobs, run through their buttons, read back from the database.</summary>
Public Class MaintenanceFormTests
    ''' <summary>
    ''' Created anew for each test, since xUnit builds one class instance per test.
    ''' </summary>
    Private ReadOnly db As New FreshDatabase()

    ''' <summary>
    ''' Seeds two groups and three contacts, each a member of one group: FAMILY holds 0811 and 0833,
    ''' and WORK holds 0822.
    ''' </summary>
    Private Sub Groups()
        For Each g In {"FAMILY", "WORK"}
            db.Exec("INSERT INTO tbGroups (fstGroupCode) VALUES (?)", g)
        Next
        For Each c In {({"FAMILY", "0811", "Alice"}), ({"WORK", "0822", "Bob"}), ({"FAMILY", "0833", "Carol"})}
            db.Exec("INSERT INTO tbContacts (fstGroupCode,fstMobileNo,fstContactName) VALUES (?,?,?)", c(0), c(1), c(2))
            db.Exec("INSERT INTO tbGroupMembers (fstGroupCode,fstMobileNo) VALUES (?,?)", c(0), c(1))
        Next
    End Sub

    ''' <summary>
    ''' Reads one cell from every row in grid order; CStr turns an empty cell into an empty string.
    ''' </summary>
    Private Shared Function GridColumn(grid As DataGridView, cell As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(cell).Value)).ToArray()
    End Function

    <Fact>
    Public Sub GroupRenameAndDeleteCarryMembersAndContactsAndBlankRowShowsFormMessage()
        Groups()
        Dim form As New fmGroups()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.DataGridView1
            ' Row 1 is WORK and row 0 is FAMILY; each is renamed through the editing control, as a
            ' user would type it.
            grid.CurrentCell = grid.Rows(1).Cells(0)
            grid.BeginEdit(True)
            grid.EditingControl.Text = "OFFICE"
            grid.EndEdit()
            grid.CurrentCell = grid.Rows(0).Cells(0)
            grid.BeginEdit(True)
            grid.EditingControl.Text = "HOME"
            grid.EndEdit()
            ' Commits the pending edit to the binding source before Exit saves.
            form.bsGroupsContacts.EndEdit()
            Ui.WhileAnswering(Nothing, AddressOf form.btnExit.PerformClick)
            Assert.Empty(Ui.Messages)
            ' The new codes reach the groups table and both tables that refer to the group, so
            ' 0811 and 0833 follow HOME and 0822 follows OFFICE.
            Assert.Equal({"HOME", "OFFICE"}, db.Column("SELECT fstGroupCode FROM tbGroups ORDER BY fstGroupCode"))
            Assert.Equal({"HOME", "OFFICE", "HOME"}, db.Column("SELECT fstGroupCode FROM tbGroupMembers ORDER BY fstMobileNo"))
            Assert.Equal({"HOME", "OFFICE", "HOME"}, db.Column("SELECT fstGroupCode FROM tbContacts ORDER BY fstMobileNo"))
        Finally
            form.Dispose()
        End Try

        form = New fmGroups()
        Try
            form.Show()
            Application.DoEvents()
            ' The current group at row 0 is HOME, which has two members.
            Assert.Equal("Total : 2 member(s)", form.lblMembersCount.Text)
            ' The first Add leaves a blank row. A second Add while that row is still blank fails
            ' on the missing group code, and the error is shown as a form message.
            form.BindingNavigatorAddNewItem.PerformClick()
            Application.DoEvents()
            Ui.WhileAnswering(Nothing, AddressOf form.BindingNavigatorAddNewItem.PerformClick)
            Assert.Equal(1, Ui.Messages.Count)
            Assert.EndsWith(": Column 'fstGroupCode' does not allow nulls.", Ui.Messages(0))
            ' Discards the blank row so that Exit has nothing invalid to save.
            form.bsGroupsContacts.CancelEdit()

            form.DataGridView1.CurrentCell = form.DataGridView1.Rows(0).Cells(0)
            ' Deleting HOME with a Yes removes the group, its members and its contacts, leaving
            ' only 0822 in WORK.
            Ui.AnsweringYes(AddressOf form.BindingNavigatorDeleteItem.PerformClick)
            Ui.WhileAnswering(Nothing, AddressOf form.btnExit.PerformClick)
            Assert.Empty(Ui.Messages)
            Assert.Equal({"OFFICE"}, db.Column("SELECT fstGroupCode FROM tbGroups"))
            Assert.Equal({"0822"}, db.Column("SELECT fstMobileNo FROM tbGroupMembers"))
            Assert.Equal({"0822"}, db.Column("SELECT fstMobileNo FROM tbContacts"))
        Finally
            form.Dispose()
        End Try

        ' Three renames of the one group before Exit: more than it has rename slots for.
        form = New fmGroups()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.DataGridView1
            ' All three renames and Exit run inside one answering call, so a message from any step
            ' would be collected.
            Ui.WhileAnswering(Nothing,
                Sub()
                    For Each code In {"B", "C", "D"}
                        grid.CurrentCell = grid.Rows(0).Cells(0)
                        grid.BeginEdit(True)
                        grid.EditingControl.Text = code
                        grid.EndEdit()
                    Next
                    form.bsGroupsContacts.EndEdit()
                    form.btnExit.PerformClick()
                End Sub)
            Assert.Empty(Ui.Messages)
            ' Only the last name is kept, in the group and in its members, whatever names came in
            ' between.
            Assert.Equal({"D"}, db.Column("SELECT fstGroupCode FROM tbGroups"))
            Assert.Equal({"D"}, db.Column("SELECT fstGroupCode FROM tbGroupMembers"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GroupMembersSearchAndSaveWriteTheTickedContacts()
        Groups()
        ' A contact with only a number: no group and no name.
        db.Exec("INSERT INTO tbContacts (fstMobileNo) VALUES ('0844')")
        Dim form As New fmGroupMembers("WORK", False)
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = form.dgridContact
            ' Column 1 holds the tick and column 4 the name; at first only the existing WORK
            ' member is ticked.
            Assert.Equal({"Bob"}, GridColumn(grid, 4).Where(Function(n, i) CBool(grid.Rows(i).Cells(1).Value)))
            ' The name search filters the grid as the text changes, and lowercase car finds the
            ' capitalised name.
            form.txtSearchName.Text = "car"
            Assert.Equal({"Carol"}, GridColumn(grid, 4))
            form.txtSearchName.Text = ""
            ' The mobile search matches inside the number, so 81 matches 0811 only.
            form.txtSearchMobile.Text = "81"
            Assert.Equal({"Alice"}, GridColumn(grid, 4))
            form.txtSearchMobile.Text = ""
            ' Ticks a second contact after the search is cleared; Insert then lists every ticked
            ' number in dgSelected.
            grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(4).Value) = "Carol").Cells(1).Value = True
            form.btnInsert.PerformClick()
            Assert.Equal({"0822", "0833"}, GridColumn(form.dgSelected, 0))
            ' Leaving the grid for the search box writes the ticks back; the search hides Bob.
            form.ActiveControl = form.dgridContact
            form.ActiveControl = form.txtSearchName
            form.txtSearchName.Text = "car"
            ' The member hidden by the filter stays in WORK, so Save works from the ticks rather
            ' than from the visible rows.
            form.btnSave.PerformClick()
            Assert.Equal({"0822", "0833"}, db.Column("SELECT fstMobileNo FROM tbGroupMembers WHERE fstGroupCode='WORK' ORDER BY fstMobileNo"))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ContactAndGroupListsHandThePicksToTheMainWindow()
        Groups()
        ' The default instance is the window the lists write their picks into.
        Dim main = TeldaRel.My.MyProject.Forms.fmMainController
        Dim contacts As New fmContactList("1")
        Dim groupList As New fmGroupList()
        Try
            main.txtToMobileNo.Text = "0800"
            contacts.Show()
            Application.DoEvents()
            ' Only names containing an o remain.
            contacts.ToolStripSearchName.Text = "o"
            Assert.Equal({"Bob", "Carol"}, GridColumn(contacts.dgContact, 2))
            contacts.ToolStripSearchName.Text = ""
            ' Ticks every contact except the first.
            For Each r In contacts.dgContact.Rows.Cast(Of DataGridViewRow)().Where(Function(x) CStr(x.Cells(2).Value) <> "Alice")
                r.Cells(1).Value = True
            Next
            contacts.btnOk.PerformClick()
            ' The existing text keeps its place and each picked number is added after it, with
            ' every entry followed by a CRLF.
            Assert.Equal("0800" & vbCrLf & "0822" & vbCrLf & "0833" & vbCrLf, main.txtToMobileNo.Text)

            groupList.Show()
            Application.DoEvents()
            ' The group search filters on the code, and the ticked group goes into the main
            ' window's group list.
            groupList.ToolStripTextBox1.Text = "wo"
            Assert.Equal({"WORK"}, GridColumn(groupList.dgGroup, 2))
            groupList.dgGroup.Rows(0).Cells(1).Value = True
            groupList.btnOk.PerformClick()
            Assert.Equal({"WORK"}, main.lstBox.Items.Cast(Of String)())
        Finally
            contacts.Dispose()
            groupList.Dispose()
            ' Assigning Nothing disposes the default instance, so the next test that uses it gets
            ' a new window.
            TeldaRel.My.MyProject.Forms.fmMainController = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub ContactDeleteRemovesContactAndMembership()
        Groups()
        Dim form As New fmContacts()
        Try
            form.Show()
            ' Delete works on the number typed in the box, not on a grid selection.
            form.txtMobileNo.Text = "0833"
            Ui.AnsweringYes(AddressOf form.btnDelete.PerformClick)
            Assert.Equal({"0811", "0822"}, db.Column("SELECT fstMobileNo FROM tbContacts ORDER BY fstMobileNo"))
            Assert.Equal({"0811", "0822"}, db.Column("SELECT fstMobileNo FROM tbGroupMembers ORDER BY fstMobileNo"))
            ' The grid reloads without the deleted contact. The name column is found by its Index,
            ' so the check does not depend on column order.
            Assert.Equal({"Alice", "Bob"}, GridColumn(form.DataGridView1, form.FstContactNameDataGridViewTextBoxColumn.Index))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InternalContactSaveUpdateRefusesDuplicateNameSearchAndDelete()
        Dim form As New fmInternalContacts()
        Try
            form.Show()
            Dim messages As New List(Of String)
            ' Saving the same ID twice updates the row. A new ID with a name already stored is
            ' refused, and a new ID with a new name is added.
            For Each c In {({"D1", "Dr. Ann", "Room 1"}), ({"D1", "Dr. Ann B", "Room 2"}), ({"D2", "Dr. Ann B", "Room 3"}), ({"D3", "Dr. Budi", "Room 4"})}
                form.txtID.Text = c(0)
                form.txtName.Text = c(1)
                form.txtAddress.Text = c(2)
                Ui.WhileAnswering(Nothing, AddressOf form.btnSave.PerformClick)
                messages.AddRange(Ui.Messages)
            Next
            ' Only the duplicate name is refused, and the warning names the ID that already holds
            ' it.
            Assert.Equal({"Warning: Dr. Ann B is already exist in database with id : D1 !!!"}, messages)
            Assert.Equal({"D1|Dr. Ann B|Room 2", "D3|Dr. Budi|Room 4"}, db.Column("SELECT fstID||'|'||fstName||'|'||fstAddress FROM tbInternalContacts ORDER BY fstID"))

            ' Typing filters the grid at once, and bud matches part of a name.
            form.txtSearchName.Text = "bud"
            Assert.Equal({"D3"}, GridColumn(form.DataGridView1, 0))
            ' The ID box is set while the name box still holds bud, yet only D1 shows, so the ID
            ' search filters on its own rather than together with the name.
            form.txtSearchID.Text = "1"
            Assert.Equal({"D1"}, GridColumn(form.DataGridView1, 0))
            ' A double-click on the header of a grid that a search left empty shows nothing.
            form.txtSearchName.Text = "zzz"
            ' The handler is private, so it is called through reflection with row index -1, a
            ' header cell, on a grid the search has emptied.
            GetType(fmInternalContacts).GetMethod("DataGridView1_CellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(
                form, {form.DataGridView1, New DataGridViewCellEventArgs(1, -1)})
            Assert.Equal("", form.txtName.Text)

            ' After a Yes, Delete works from the ID typed in the box.
            form.txtID.Text = "D1"
            Ui.AnsweringYes(AddressOf form.btnDelete.PerformClick)
            Assert.Equal({"D3"}, db.Column("SELECT fstID FROM tbInternalContacts"))
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>Adds a row with the navigator's Add, fills it as the user would and presses Exit.</summary>
    Private Shared Sub AddRowAndExit(form As Form, add As ToolStripItem, source As BindingSource, exitButton As Button, ParamArray values() As String)
        ' Ui.Messages must be empty after Exit, so a refused save fails the caller's test here.
        AddRow(form, add, source, values)
        Ui.WhileAnswering(Nothing, AddressOf exitButton.PerformClick)
        Assert.Empty(Ui.Messages)
    End Sub

    ''' <summary>
    ''' Shows the form and lets its load finish before Add, so the binding source already has its
    ''' data.
    ''' </summary>
    Private Shared Sub AddRow(form As Form, add As ToolStripItem, source As BindingSource, ParamArray values() As String)
        form.Show()
        Application.DoEvents()
        add.PerformClick()
        Application.DoEvents()
        Dim row = CType(source.Current, DataRowView)
        For i = 0 To values.Length - 1
            ' Values fill the new row by column position, in the order the caller passes them.
            row(i) = values(i)
        Next
        ' Commits the row the way leaving it in the grid would.
        source.EndEdit()
    End Sub

    <Fact>
    Public Sub RegCodeVariableAndTemplateAreSavedAndReadBackWhereTheProgramUsesThem()
        Dim reg As New fmAutoRegCode()
        ' A new form opened after Exit proves the code was written to the database, not just kept
        ' in the grid.
        AddRowAndExit(reg, reg.BindingNavigatorAddNewItem, reg.BindingSource, reg.btnExit, "JOIN")
        reg.Dispose()
        reg = New fmAutoRegCode()
        reg.Show()
        Assert.Equal({"JOIN"}, GridColumn(reg.DataGridView1, 0))
        reg.Dispose()

        Dim vars As New fmVariables()
        AddRowAndExit(vars, vars.BindingNavigatorAddNewItem, vars.BindingSource, vars.btnExit, "SHOP", "Toko Maju")
        vars.Dispose()
        ' The saved variable is used when a message is filled in: <SHOP> is replaced by its stored
        ' content.
        Assert.Equal("Welcome to Toko Maju", QuabelixFormat.GetRealContent("Welcome to <SHOP>", "0811"))
        vars = New fmVariables()
        ' A second row with a variable name that is already stored.
        AddRow(vars, vars.BindingNavigatorAddNewItem, vars.BindingSource, "SHOP", "Toko Lain")
        Ui.WhileAnswering(Nothing, AddressOf vars.btnExit.PerformClick)
        ' Exit refuses the duplicate with a warning and keeps the form open, and the table still
        ' holds only the first value.
        Assert.False(vars.IsDisposed)
        Assert.Equal(1, Ui.Messages.Count)
        Assert.StartsWith("Warning: ", Ui.Messages(0))
        Assert.Equal({"Toko Maju"}, db.Column("SELECT fstContent FROM tbVariables"))
        ' The refused row is corrected in the grid and Exit is pressed without leaving the row.
        vars.DataGridView1.CurrentCell = vars.DataGridView1.Rows(1).Cells(0)
        vars.DataGridView1.BeginEdit(True)
        vars.DataGridView1.EditingControl.Text = "CITY"
        vars.DataGridView1.EndEdit()
        ' Exit after the correction saves the corrected row and closes the form.
        Ui.WhileAnswering(Nothing, AddressOf vars.btnExit.PerformClick)
        Assert.Empty(Ui.Messages)
        Assert.True(vars.IsDisposed)
        ' ORDER BY 1 sorts by the first output column, which puts CITY first.
        Assert.Equal({"CITY|Toko Lain", "SHOP|Toko Maju"}, db.Column("SELECT fstVariable||'|'||fstContent FROM tbVariables ORDER BY 1"))

        Dim templates As New fmTemplates()
        AddRowAndExit(templates, templates.BindingNavigatorAddNewItem, templates.BindingSource, templates.btnExit, "PROMO", "Sale at <SHOP>")
        templates.Dispose()
        ' The template is stored as typed; the variable tag is not replaced on saving.
        Assert.Equal({"Sale at <SHOP>"}, db.Column("SELECT fstTemplateContent FROM tbTemplates WHERE fstTemplateCode='PROMO'"))
    End Sub

    <Fact>
    Public Sub RescheduleOkMovesTheSelectedJobAndCancelLeavesIt()
        ' Two scheduled jobs. The dates hold only a day, and the time is kept in its own column.
        db.Exec("INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage) VALUES ('2026-12-20 00:00:00','08:00:00','0811','a')")
        db.Exec("INSERT INTO tbOutboxSCD (fdtOutboxSCDDate,fstOutboxSCDTime,fstMobileNo,fstMessage) VALUES ('2026-12-21 00:00:00','09:00:00','0822','b')")
        Dim main = TeldaRel.My.MyProject.Forms.fmMainController
        Try
            ' Uses the connection string in Constanta.cConStr before filling, so the adapter reads
            ' the database the rows were inserted into.
            main.QOutboxSCDTableAdapter.Connection.ConnectionString = Constanta.cConStr
            main.QOutboxSCDTableAdapter.Fill(main.DsSMSbox.qOutboxSCD)
            Dim grid = main.dgScheduled
            ' The main window is never shown here, so the grid is given a BindingContext of its
            ' own for its bound rows to appear.
            grid.BindingContext = New BindingContext()
            ' Cancel runs first, so the OK pass still finds the job at its first time; only the OK
            ' pass may change it.
            For Each answer In {"Cancel", "OK"}
                grid.CurrentCell = grid.Rows(1).Cells(1)
                ' The second job is made both current and selected before the menu item runs.
                grid.Rows(1).Selected = True
                main.menuScheduledReschedule.PerformClick()
                Dim dialog = TeldaRel.My.MyProject.Forms.fmRescheduleSMS
                ' The dialog opens with the job's day and time combined into one value.
                Assert.Equal(#12/21/2026 9:00:00 AM#, dialog.cboReschedule.Value)
                dialog.cboReschedule.Value = #12/25/2026 10:30:00 AM#
                ' Either button hides the dialog.
                If answer = "OK" Then dialog.OK_Button.PerformClick() Else dialog.Cancel_Button.PerformClick()
                Assert.False(dialog.Visible)
            Next
            ' Only the second job moves: its day goes to the date column at midnight and its time
            ' to the time column, and the first job is untouched.
            Assert.Equal({"2026-12-20 00:00:00|08:00:00", "2026-12-25 00:00:00|10:30:00"},
                         db.Column("SELECT fdtOutboxSCDDate||'|'||fstOutboxSCDTime FROM tbOutboxSCD ORDER BY finOutboxSCDid"))
            ' The grid shows the new time as well.
            Assert.Equal("10:30:00", CStr(grid.Rows(1).Cells(2).Value))
        Finally
            ' Disposes the default window so that later tests get a new one.
            TeldaRel.My.MyProject.Forms.fmMainController = Nothing
        End Try
    End Sub
End Class
