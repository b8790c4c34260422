' TableAdapters of dsGroupsContacts: groups, contacts and the group-members work table.
' Written in the form the DataSet designer generates; callers set
' Connection.ConnectionString (cConStr) before the first Fill.
Option Strict Off
Option Explicit On

Namespace dsGroupsContactsTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class trGroupMembersTempTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The adapter behind every Fill and Update of this class, created on first read of the
        ''' Adapter property. It holds the table mapping and the insert, update and delete commands,
        ''' while each Fill method points its SelectCommand at one entry of CommandCollection before
        ''' loading. WithEvents lets handlers in this partial class attach to its events with a
        ''' Handles clause.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' The single connection object that InitAdapter and InitCommandCollection give to every
        ''' command they build. Changing its ConnectionString before the first query therefore
        ''' changes it for all eight commands at once, because they share this same reference.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' Query commands, one per Fill method: 0 for Fill, 1 for FillByContactsTable, 2 for
        ''' FillByGroupOnly, 3 for FillByMobileNo and 4 for FillByContactName. The array is built
        ''' once, on the first read of CommandCollection, and then reused.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        ''' <summary>
        ''' Backs ClearBeforeFill, which every Fill method of this class reads to decide whether the
        ''' target table is emptied before the query runs.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Nothing is opened or built here. The adapter, the connection and the commands are all
        ''' created lazily, the first time their properties are read.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Set to True by default, so each Fill replaces the table's rows rather than adding to
            ' them.
            Me.ClearBeforeFill = true
        End Sub

        ''' <summary>
        ''' The first read runs InitAdapter, which reads Connection in turn. A brand-new adapter
        ''' instance therefore also creates its connection at that moment if none was set yet.
        ''' </summary>
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The getter creates a connection from the application settings the first time it is read.
        ''' The setter moves every command that already exists onto the connection it is given.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter is read. If the adapter is not built yet,
                ' reading Adapter below runs InitAdapter, and InitAdapter reads Connection, so it
                ' picks up this new value instead of creating one from the settings.
                Me._connection = value
                ' Each of the three checks skips a command that is absent. In this class
                ' InitAdapter always creates all three, so once Adapter has been read here every
                ' one of them is set.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection builds the query commands if they do not exist yet,
                ' and when built they already take the new connection through the getter. The loop
                ' then assigns it again to each entry, skipping any slot that holds Nothing.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        ''' <summary>
        ''' Built lazily: the first read calls InitCommandCollection. That call reads Connection, so
        ''' it can create the connection too.
        ''' </summary>
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        ''' <summary>
        ''' Set it to False to keep the rows a table already holds when a Fill runs. The value
        ''' applies to every Fill method of this instance until it is changed again.
        ''' </summary>
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Runs once, from the Adapter getter. It sets up the mapping that routes query results
        ''' into the trGroupMembersTemp DataTable, plus the three parameterized commands that Update
        ''' runs for deleted, added and modified rows.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' "Table" is the name a DataAdapter gives to the first result set of a query. This one
            ' mapping therefore applies to every Fill method here, whichever SELECT ran, including
            ' the ones that read tbContacts or tbGroups.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "trGroupMembersTemp"
            ' Each result column is paired with a DataTable column of the same name. The mappings
            ' rename nothing; what they fix is the target table.
            tableMapping.ColumnMappings.Add("finRecID", "finRecID")
            tableMapping.ColumnMappings.Add("fblSelect", "fblSelect")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The row is located by finRecID alone. Its value is read from the Original row
            ' version, so a row whose key was edited before it was deleted is still found under
            ' the key it was loaded with.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM trGroupMembersTemp WHERE (finRecID = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The arguments, in order, are: name, OleDb type, size 0, Input direction, precision
            ' 0, scale 0, source column, row version to read, no null-mapping column, and no fixed
            ' value. OleDb binds "?" markers by position, so the order of the Parameters
            ' collection decides which value fills which marker; the parameter names do not.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finRecID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finRecID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' finRecID is not in the column list, so whatever value a new DataRow holds for it is
            ' never sent by this command.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO trGroupMembersTemp (fblSelect, fstGroupCode, fstMobileNo, fstContactName) VALUES (?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' These four parameters fill the four markers from left to right: fblSelect,
            ' fstGroupCode, fstMobileNo, fstContactName. Each one is read from the row's Current
            ' version.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSelect", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSelect", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The command has five markers: four new values taken from the Current version, then
            ' the key in the WHERE clause. Only the key is compared, so the stored row is
            ' overwritten whatever its other columns hold at that moment.
            Me._adapter.UpdateCommand.CommandText = "UPDATE trGroupMembersTemp SET fblSelect = ?, fstGroupCode = ?, fstMobileNo = ?, fstContactName = ? WHERE (finRecID = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSelect", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSelect", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This parameter is added last because the WHERE marker is the fifth "?" in the text.
            ' Adding it earlier would bind the key to the fblSelect marker and shift every other
            ' value one place along.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finRecID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finRecID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        ''' <summary>
        ''' Runs only when Connection is read before any connection was assigned. The connection
        ''' string comes from the dbAllConnectionString setting.
        ''' </summary>
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' In Visual Basic the number in the brackets is the upper bound, so (4) gives five
            ' slots, 0 through 4, one for each Fill method.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(4) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Index 0, used by Fill: every row of the work table, ordered by contact name.
            Me._commandCollection(0).CommandText = "SELECT finRecID, fblSelect, fstGroupCode, fstMobileNo, fstContactName FROM trGroupMembersTemp ORDER BY fstContactName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(1).Connection = Me.Connection
            ' Index 1 fills the work table straight from tbContacts. finContactID is aliased to
            ' finRecID so the mapping puts it in the key column, and each row gets the constant
            ' False for fblSelect, so no contact starts out selected.
            Me._commandCollection(1).CommandText = "SELECT finContactID AS finRecID, False AS fblSelect, fstGroupCode, fstMobileNo, fstContactName FROM tbContacts ORDER BY fstContactName"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(2).Connection = Me.Connection
            ' Index 2 returns one row per group holding only fblSelect (False) and fstGroupCode.
            ' Columns the SELECT does not return keep the value a new DataRow is given, which is
            ' the column's default or DBNull.
            Me._commandCollection(2).CommandText = "SELECT False AS fblSelect, fstGroupCode FROM tbGroups ORDER BY fstGroupCode"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(3).Connection = Me.Connection
            ' Index 3 has a single "?", which receives the pattern that FillByMobileNo builds. The
            ' parameter's Value is overwritten on every call and otherwise stays on the command.
            Me._commandCollection(3).CommandText = "SELECT finRecID, fblSelect, fstGroupCode, fstMobileNo, fstContactName FROM trGroupMembersTemp WHERE (fstMobileNo LIKE ?) ORDER BY fstContactName"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(4).Connection = Me.Connection
            ' Index 4 applies the same filter to fstContactName. Rows whose name is NULL never
            ' match, because NULL LIKE any pattern is not true.
            Me._commandCollection(4).CommandText = "SELECT finRecID, fblSelect, fstGroupCode, fstMobileNo, fstContactName FROM trGroupMembersTemp WHERE (fstContactName LIKE ?) ORDER BY fstContactName"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub

        ''' <summary>
        ''' Points SelectCommand at index 0, optionally clears the table, then loads. The return
        ''' value is the count DbDataAdapter.Fill reports: the rows added to or refreshed in the
        ''' table.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                ' The table is cleared before the query runs. If the query then throws, the table
                ' is left empty rather than holding its old rows.
                dataTable.Clear
            End If
            ' Fill opens the connection if it is closed and closes it again afterwards, so callers
            ' never have to open it. With the adapter's default AcceptChangesDuringFill, the
            ' loaded rows arrive Unchanged, and a later Update sends nothing for them unless they
            ' are edited.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function FillByContactsTable(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable) As Integer
            ' SelectCommand is reassigned, not copied. After this call the adapter keeps pointing
            ' at index 1 until another Fill method points it somewhere else.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The contacts land in the work table under the trGroupMembersTemp mapping, with
            ' finRecID holding each contact's finContactID.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function FillByGroupOnly(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable) As Integer
            ' Index 2 returns only two columns. The rest are filled as described at
            ' InitCommandCollection.
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function FillByMobileNo(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable, ByVal fstMobileNo As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            ' The search text is wrapped in % on both sides, so it can match anywhere in the
            ' value. For example, "555" becomes "%555%" and finds "0815551234" as well as "555".
            ' Any % or _ in the text the caller passes also acts as a wildcard.
            Me.Adapter.SelectCommand.Parameters(0).Value = "%" & fstMobileNo & "%"
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function FillByContactName(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable, ByVal fstContactName As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            ' Names are wrapped the same way. "ann" becomes "%ann%" and matches "Joanna" as well
            ' as "Ann" wherever the database's comparison treats letter case as equal.
            Me.Adapter.SelectCommand.Parameters(0).Value = "%" & fstContactName & "%"
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Each changed row goes through the command that matches its RowState: Added rows run
        ''' INSERT, Modified rows run UPDATE, and Deleted rows run DELETE; Unchanged rows are
        ''' skipped. The result is the total number of rows affected. If an UPDATE or DELETE affects
        ''' no row, DbDataAdapter throws DBConcurrencyException and stops, unless
        ''' ContinueUpdateOnError has been set.
        ''' </summary>
        Public Overloads Overridable Function Update(ByVal dataTable As dsGroupsContacts.trGroupMembersTempDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbGroupsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The adapter for tbGroups, built on first read of Adapter. Its only column, fstGroupCode,
        ''' is both the data and the key used by the update and delete commands.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' One connection object, shared by the three update commands and the single query.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' Holds just one query, the one Fill uses.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            ' As in the other adapters of this namespace, Fill empties the table first unless this
            ' is changed.
            Me.ClearBeforeFill = true
        End Sub

        ''' <summary>
        ''' The first read builds the mapping and the update commands through InitAdapter.
        ''' </summary>
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before Adapter is read, for the same reason as in
                ' trGroupMembersTempTableAdapter: a first-time InitAdapter then wires its commands
                ' to this value.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' The array has a single entry here, so the loop body runs once.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the one-column mapping into the tbGroups DataTable and the commands Update needs.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbGroups"
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' A group is deleted by the code it was loaded with, which is its Original version.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbGroups WHERE (fstGroupCode = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' One marker, filled from the new row's Current code.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbGroups (fstGroupCode) VALUES (?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Renaming a group works through the two row versions. Changing "A" to "B" in the
            ' table sends SET fstGroupCode = "B" WHERE fstGroupCode = "A". Other tables that hold
            ' the code "A" are not touched by this command.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbGroups SET fstGroupCode = ? WHERE (fstGroupCode = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This is the second marker, so it is added second. The Original version holds the
            ' code as loaded, or as it stood at the last AcceptChanges.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' A one-slot array, index 0, for Fill.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' All groups, ordered by code.
            Me._commandCollection(0).CommandText = "SELECT fstGroupCode FROM tbGroups ORDER BY fstGroupCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsGroupsContacts.tbGroupsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The loaded rows arrive Unchanged, so only later edits are sent by Update.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsGroupsContacts.tbGroupsDataTable) As Integer
            ' Returns the total across inserts, updates and deletes. For example, two renamed
            ' groups and one deleted group report 3 when each command affects one row.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbInternalContactsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' A read-only adapter. InitAdapter creates no insert, update or delete command and the
        ''' class has no Update method, so tbInternalContacts is only ever queried through it.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The getter works like those of the other adapters. The setter has only the query
        ''' commands to move.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' Unlike the other setters, this one never reads Adapter, so assigning a
                ' connection does not build the adapter.
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Only the mapping into the tbInternalContacts DataTable is set up. The SelectCommand is
        ''' assigned later by each Fill method.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbInternalContacts"
            ' The four columns map under their own names.
            tableMapping.ColumnMappings.Add("fstID", "fstID")
            tableMapping.ColumnMappings.Add("fstName", "fstName")
            tableMapping.ColumnMappings.Add("fstAddress", "fstAddress")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' Three slots: 0 for Fill, 1 for FillByCode and 2 for FillByName.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Every internal contact, ordered by name.
            Me._commandCollection(0).CommandText = "SELECT fstID, fstName, fstAddress, fstMobileNo FROM tbInternalContacts ORDER BY fstName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(1).Connection = Me.Connection
            ' Filters on fstID. All three queries sort by fstName, so switching between them keeps
            ' the same order.
            Me._commandCollection(1).CommandText = "SELECT fstID, fstName, fstAddress, fstMobileNo FROM tbInternalContacts WHERE (fstID LIKE ?) ORDER BY fstName"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstID", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstID", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(2).Connection = Me.Connection
            ' Filters on fstName with a single marker.
            Me._commandCollection(2).CommandText = "SELECT fstID, fstName, fstAddress, fstMobileNo FROM tbInternalContacts WHERE (fstName LIKE ?) ORDER BY fstName"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstName", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub

        ''' <summary>
        ''' Loads all internal contacts. The count returned is the number of rows loaded.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsGroupsContacts.tbInternalContactsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' The code searched here is fstID; no other column is filtered.
        ''' </summary>
        Public Overloads Overridable Function FillByCode(ByVal dataTable As dsGroupsContacts.tbInternalContactsDataTable, ByVal fstID As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' For example, "12" becomes "%12%" and matches IDs such as "A120" and "12". The
            ' comparison is on text, because the parameter is WChar.
            Me.Adapter.SelectCommand.Parameters(0).Value = "%" & fstID & "%"
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Name search. It shares the table-clearing rule of the other Fill methods.
        ''' </summary>
        Public Overloads Overridable Function FillByName(ByVal dataTable As dsGroupsContacts.tbInternalContactsDataTable, ByVal fstName As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' The wrapping makes this a contains search. The value stays on index 2 until the next
            ' call replaces it.
            Me.Adapter.SelectCommand.Parameters(0).Value = "%" & fstName & "%"
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbContactsTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The adapter for the full tbContacts table, with twelve columns. finContactID serves as
        ''' the key for both updates and deletes.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The setter moves all three update commands and the one query to the given connection,
        ''' after storing it first so that a first-time InitAdapter uses it.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the mapping and the three update commands for tbContacts. Every column maps one
        ''' to one under its own name.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbContacts"
            tableMapping.ColumnMappings.Add("finContactID", "finContactID")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fdtBirthDate", "fdtBirthDate")
            tableMapping.ColumnMappings.Add("fblSendBirthdaySMS", "fblSendBirthdaySMS")
            tableMapping.ColumnMappings.Add("fstVar1", "fstVar1")
            tableMapping.ColumnMappings.Add("fstVar2", "fstVar2")
            tableMapping.ColumnMappings.Add("fstVar3", "fstVar3")
            tableMapping.ColumnMappings.Add("fstVar4", "fstVar4")
            tableMapping.ColumnMappings.Add("fstVar5", "fstVar5")
            tableMapping.ColumnMappings.Add("fdtLastBirthdaySMS", "fdtLastBirthdaySMS")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' A contact is deleted by its ID alone, read from the Original version.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbContacts WHERE (finContactID = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finContactID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finContactID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Eleven columns and eleven markers. finContactID is left out, so the ID a new row
            ' holds in the DataTable is not sent.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbContacts (fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' The parameters follow the column list in order: group, mobile, name, birth date,
            ' birthday flag, the five fstVar fields, and the last-birthday date. Inserting one
            ' anywhere else shifts every later value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Dates are sent as OleDbType.Date. A DBNull in the row is sent as NULL.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtBirthDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtBirthDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The birthday flag is sent as OleDbType.Boolean.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSendBirthdaySMS", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSendBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar1", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar2", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar3", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar4", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar5", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtLastBirthdaySMS", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtLastBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Twelve markers: eleven new values, then the ID in the WHERE clause. Every column is
            ' written back each time, so a column the row never changed is rewritten with the
            ' value it was loaded with.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbContacts SET fstGroupCode = ?, fstMobileNo = ?, fstContactName = ?, fdtBirthDate = ?, fblSendBirthdaySMS = ?, fstVar1 = ?, fstVar2 = ?, fstVar3 = ?, fstVar4 = ?, fstVar5 = ?, fdtLastBirthdaySMS = ? WHERE (finContactID = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtBirthDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtBirthDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSendBirthdaySMS", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSendBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar1", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar2", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar3", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar4", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar5", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtLastBirthdaySMS", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtLastBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The twelfth parameter, the Original ID. If no stored row has that ID, the UPDATE
            ' affects no row and Update throws DBConcurrencyException.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finContactID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finContactID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' A single query, for Fill.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' The query returns the same twelve columns as the mapping. This matters because
            ' UPDATE sets every column from the row; a column left out here would arrive as DBNull
            ' and be written back as NULL.
            Me._commandCollection(0).CommandText = "SELECT finContactID, fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS FROM tbContacts ORDER BY fstContactName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads the whole contact list ordered by name.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsGroupsContacts.tbContactsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Sends added, edited and deleted contacts through the commands above. It returns the
        ''' number of rows affected.
        ''' </summary>
        Public Overloads Overridable Function Update(ByVal dataTable As dsGroupsContacts.tbContactsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbContactsUnsubTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The same shape as tbContactsTableAdapter, with a thirteenth column, fdtUnsubDate. Its
        ''' update commands use this table's own finContactID as the key.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        ''' <summary>
        ''' The same connection handling as the other adapters. The field is set first, then every
        ''' existing command is moved to it.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property

        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property

        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the thirteen-column mapping into the tbContactsUnsub DataTable and its three
        ''' update commands.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbContactsUnsub"
            tableMapping.ColumnMappings.Add("finContactID", "finContactID")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fdtBirthDate", "fdtBirthDate")
            tableMapping.ColumnMappings.Add("fblSendBirthdaySMS", "fblSendBirthdaySMS")
            tableMapping.ColumnMappings.Add("fstVar1", "fstVar1")
            tableMapping.ColumnMappings.Add("fstVar2", "fstVar2")
            tableMapping.ColumnMappings.Add("fstVar3", "fstVar3")
            tableMapping.ColumnMappings.Add("fstVar4", "fstVar4")
            tableMapping.ColumnMappings.Add("fstVar5", "fstVar5")
            tableMapping.ColumnMappings.Add("fdtLastBirthdaySMS", "fdtLastBirthdaySMS")
            ' The only column this table has beyond those of tbContacts.
            tableMapping.ColumnMappings.Add("fdtUnsubDate", "fdtUnsubDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Deletes by this table's finContactID alone.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbContactsUnsub WHERE (finContactID = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finContactID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finContactID", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Twelve columns and twelve markers. finContactID is omitted as in tbContacts, so an
            ' ID copied into a new row here is not sent by this command.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbContactsUnsub (fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS, fdtUnsubDate) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtBirthDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtBirthDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSendBirthdaySMS", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSendBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar1", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar2", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar3", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar4", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar5", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtLastBirthdaySMS", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtLastBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' fdtUnsubDate comes last both in the column list and in the markers, so it is the
            ' twelfth parameter.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtUnsubDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtUnsubDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Thirteen markers: twelve values, then the key.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbContactsUnsub SET fstGroupCode = ?, fstMobileNo = ?, fstContactName = ?, fdtBirthDate = ?, fblSendBirthdaySMS = ?, fstVar1 = ?, fstVar2 = ?, fstVar3 = ?, fstVar4 = ?, fstVar5 = ?, fdtLastBirthdaySMS = ?, fdtUnsubDate = ? WHERE (finContactID = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstGroupCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstGroupCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstMobileNo", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstMobileNo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContactName", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContactName", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtBirthDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtBirthDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fblSendBirthdaySMS", Global.System.Data.OleDb.OleDbType.Boolean, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fblSendBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar1", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar2", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar3", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar4", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar4", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVar5", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVar5", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtLastBirthdaySMS", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtLastBirthdaySMS", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fdtUnsubDate", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fdtUnsubDate", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The thirteenth parameter fills the WHERE marker with the Original ID.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_finContactID", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "finContactID", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' A single query, for Fill.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Rows are ordered by group code first, then by name within each group. For example,
            ' every row of group "A" comes before any row of group "B", whatever the names are.
            Me._commandCollection(0).CommandText = "SELECT finContactID, fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS, fdtUnsubDate FROM tbContactsUnsub ORDER BY fstGroupCode, fstContactName"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads all of tbContactsUnsub in that order, clearing the table first by default.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsGroupsContacts.tbContactsUnsubDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        ''' <summary>
        ''' Writes changed rows back by RowState. An UPDATE or DELETE that finds no row throws
        ''' DBConcurrencyException unless ContinueUpdateOnError has been set.
        ''' </summary>
        Public Overloads Overridable Function Update(ByVal dataTable As dsGroupsContacts.tbContactsUnsubDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

End Namespace
