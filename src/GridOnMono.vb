''' <summary>
''' Mono's DataGridView (seen with Mono 6.8) mishandles a grid bound through a BindingSource to a
''' DataTable's view: its CurrencyManager announces the new position before the new rows, so the
''' first Fill moves the current cell onto the empty new-row line, which then adds a blank item
''' and hides the loaded rows; typing into that line and leaving it throws
''' ArgumentOutOfRangeException; a row added with the navigator shows twice once it is committed;
''' and a Delete moves the highlight by the row indexes from before the delete, so the current
''' item is not the highlighted row and CellEnter reads a row that is gone. On .NET (Windows)
''' nothing here runs.
''' </summary>
Public Module GridOnMono

    ''' <summary>
    ''' Called before the first Fill. Under Mono the grid gets no new-row line (rows are added with
    ''' the navigator's Add button, which makes the added row the current one, as .NET's grid does),
    ''' leaving the grid ends the row edit as .NET's grid does (so a
    ''' row just added reaches the table before Exit's Update), a row about to be deleted stops
    ''' being the grid's current row, and after a row is added or deleted the grid is brought back
    ''' in line with the BindingSource once the click is done; the navigator's search boxes get
    ''' their width.
    ''' </summary>
    Public Sub FixBoundGrid(ByVal grid As DataGridView, ByVal source As BindingSource)
        If Type.GetType("Mono.Runtime") Is Nothing Then Return

        grid.AllowUserToAddRows = False

        AddHandler grid.Leave, Sub(sender, e) EndRowEdit(grid, source)

        For Each nav In grid.FindForm().Controls.OfType(Of BindingNavigator)()
            If nav.BindingSource IsNot source Then Continue For
            FixSearchBox(nav.Items.OfType(Of ToolStripTextBox)().ToArray())
            ' Mono's navigator adds without validating first, as .NET's does: the typed text would
            ' be lost and a row that cannot be stored would throw from the click.
            Dim addItem = nav.AddNewItem
            If addItem IsNot Nothing Then
                nav.AddNewItem = Nothing
                AddHandler addItem.Click, Sub(sender, e) If EndRowEdit(grid, source) Then source.AddNew()
            End If
        Next

        AddHandler source.AddingNew,
            Sub(sender, e)
                grid.BeginInvoke(New MethodInvoker(Sub() grid.CurrentCell = grid.Rows(grid.Rows.Count - 1).Cells(0)))
            End Sub

        AddHandler CType(source.List, DataView).Table.RowDeleting, Sub(sender, e) grid.CurrentCell = Nothing

        AddHandler source.ListChanged,
            Sub(sender, e)
                If e.ListChangedType = ComponentModel.ListChangedType.ItemAdded OrElse
                   e.ListChangedType = ComponentModel.ListChangedType.ItemDeleted Then
                    grid.BeginInvoke(New MethodInvoker(Sub() SyncGrid(grid, source)))
                End If
            End Sub
    End Sub

    ''' <summary>
    ''' Ends the cell and the row edit; a row the table refuses (a blank or repeated key) goes to the
    ''' grid's DataError, as on .NET, and stays in edit. False when the row was not stored.
    ''' </summary>
    Private Function EndRowEdit(ByVal grid As DataGridView, ByVal source As BindingSource) As Boolean
        If Not grid.EndEdit() Then Return False
        Try
            source.EndEdit()
            Return True
        Catch ex As DataException
            GetType(DataGridView).GetMethod("OnDataError", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(
                grid, {False, New DataGridViewDataErrorEventArgs(ex, 0, source.Position, DataGridViewDataErrorContexts.Commit)})
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Mono sizes a ToolStripTextBox by its text, so an empty search box on a grid's navigator has
    ''' no width to click into; under Mono the designed width is kept as its least width.
    ''' </summary>
    Public Sub FixSearchBox(ByVal ParamArray boxes() As ToolStripTextBox)
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        For Each box As ToolStripTextBox In boxes
            box.AutoSize = False
            box.Control.MinimumSize = box.Size
        Next
    End Sub

    ''' <summary>
    ''' A grid row too many (the committed row shown twice) is dropped by rebuilding the rows; with
    ''' no current row (after a Delete) the current item's row becomes the current row again.
    ''' </summary>
    Private Sub SyncGrid(ByVal grid As DataGridView, ByVal source As BindingSource)
        If grid.IsDisposed Then Return
        If grid.Rows.Count > source.Count Then
            source.ResetBindings(False)
        ElseIf grid.CurrentRow Is Nothing AndAlso source.Position >= 0 Then
            grid.CurrentCell = grid.Rows(source.Position).Cells(0)
        End If
    End Sub

End Module
