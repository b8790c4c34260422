' TableAdapters of dsSettings: edited in grids, where the key can be changed,
' so UPDATE and DELETE match the Original key.
' Written in the form the DataSet designer generates; callers set
' Connection.ConnectionString (cConStr) before the first Fill.
Option Strict Off
Option Explicit On

Namespace dsSettingsTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbAutoReplyTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built on first read of Adapter rather than in the constructor, so a new instance does no
        ''' work until Fill, Update or the Connection setter needs it. WithEvents allows Handles
        ''' clauses on the adapter's row events in another part of this partial class.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' One connection object serves the select, insert, update and delete commands. Whichever
        ''' runs first, the Connection getter or its setter, decides which object that is.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' Holds the SELECT commands that Fill uses. InitCommandCollection builds it on first use,
        ''' and here it holds exactly one command.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        ''' <summary>
        ''' The field alone would default to False, but the constructor sets it through the
        ''' property, so new instances start as True.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Runs for every new instance; setting ClearBeforeFill to True here means each Fill
        ''' replaces the table's rows unless a caller turns it off afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Lazy creation: the first caller builds the adapter and all three change commands
                ' in one step through InitAdapter.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' If nothing has assigned a connection yet, one is made from the settings'
                ' dbAllConnectionString. Later reads return that same object, so changing its
                ' ConnectionString affects every command already bound to it.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored before Adapter and CommandCollection are read. If those are
                ' still unbuilt, InitAdapter and InitCommandCollection read Me.Connection and get
                ' this value instead of creating the default connection.
                Me._connection = value
                ' Each change command is repointed so that Update uses the new connection. Reading
                ' Adapter here forces the adapter and its commands to exist.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Repoints the SELECT commands too. Adapter.SelectCommand needs no separate step
                ' because Fill copies it from CommandCollection(0) on every call. The null test
                ' skips array slots that hold no command.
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
        ''' Protected, so another part of the partial class can add queries. Its first read builds
        ''' the array.
        ''' </summary>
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
        ''' The OleDb commands use positional ? placeholders. Each ? is bound by the order of
        ''' Parameters.Add, not by parameter name, so every parameter list must follow the order of
        ''' placeholders in its CommandText.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' "Table" is the name DataAdapter.Fill gives the first result set. The mapping routes
            ' it into the tbAutoReply DataTable, and the column mappings keep source and DataSet
            ' column names identical.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbAutoReply"
            tableMapping.ColumnMappings.Add("fstReplyCode", "fstReplyCode")
            tableMapping.ColumnMappings.Add("fstReplyContent", "fstReplyContent")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Only the key is compared, so the row is found by its loaded key whatever its content
            ' column holds in the database.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbAutoReply WHERE (fstReplyCode = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' The arguments, in order, are: name; type; size 0, so size comes from the value;
            ' direction; precision and scale 0; source column; row version; no source-column null
            ' mapping; and no fixed value. Original means the key as it was loaded, before any
            ' edit.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstReplyCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbAutoReply (fstReplyCode, fstReplyContent) VALUES (?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert parameters read each column's Current version, in the same order as the two ?
            ' in the VALUES list.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstReplyCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstReplyContent", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Three placeholders: the new code, the new content, then the original code. Example:
            ' a row loaded with code "A" and edited to "B" runs with "B", its content, then "A",
            ' so the stored "A" row becomes "B".
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbAutoReply SET fstReplyCode = ?, fstReplyContent = ? WHERE (fstReplyCode = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstReplyCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstReplyContent", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This must stay third to match the WHERE placeholder. If it changed places with the
            ' first parameter, the WHERE would look for the edited key, and the update would
            ' change no row.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstReplyCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstReplyCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' This connection string is used only when no connection was assigned first. The
            ' Connection setter replaces the whole object.
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' In VB the 0 is the upper bound, so this creates a one-element array, filled on the
            ' next line.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Sorting by the key makes Fill load rows in reply-code order.
            Me._commandCollection(0).CommandText = "SELECT fstReplyCode, fstReplyContent FROM tbAutoReply ORDER BY fstReplyCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsSettings.tbAutoReplyDataTable) As Integer
            ' Reassigned on every call, so Fill always runs the array's command with whatever
            ' connection that command holds now.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill False, the loaded rows are added to whatever the table already
            ' holds.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DataAdapter.Fill opens the connection if it is closed and closes it afterwards. The
            ' return value is the number of rows loaded.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsSettings.tbAutoReplyDataTable) As Integer
            ' DataAdapter.Update runs InsertCommand, UpdateCommand or DeleteCommand for each
            ' changed row according to its RowState, accepts the changes, and returns the number
            ' of rows affected. A command that affects no row raises DBConcurrencyException, for
            ' example when the original key has already gone from the database.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbAutoRegTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built lazily, as in tbAutoReplyTableAdapter. This adapter serves a table with a single
        ''' column.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' Shared by all of this adapter's commands. It is created from settings on the first
        ''' getter call unless the setter runs first.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        ''' <summary>
        ''' Made True by the constructor, so Fill clears tbAutoReg before loading.
        ''' </summary>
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

        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Storing first matters for the same reason as in the other adapters. Reading
                ' Adapter and CommandCollection below builds them from this value if they do not
                ' exist yet.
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
                ' Visits the single SELECT command. A connection assigned here is what Fill will
                ' use, because Fill copies this command into SelectCommand.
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
                ' The array is created once. Later reads return the same commands, so a connection
                ' set on them persists.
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
        ''' tbAutoReg has one column, which is also the key. Any edit to a row is therefore a key
        ''' change, and it relies on the Original-version parameter to find the stored row.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' The mapping sends the first result set into tbAutoReg with its one column under the
            ' same name.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbAutoReg"
            tableMapping.ColumnMappings.Add("fstAutoRegCode", "fstAutoRegCode")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Matches on the key as loaded, so deleting a row that was edited before deletion
            ' still removes the stored code.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbAutoReg WHERE (fstAutoRegCode = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstAutoRegCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstAutoRegCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' One placeholder and one parameter, taken from the row's Current value.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbAutoReg (fstAutoRegCode) VALUES (?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstAutoRegCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstAutoRegCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Two placeholders in SET-then-WHERE order. Example: a code loaded as "X" and edited
            ' to "Y" runs with "Y" and then "X", turning the stored "X" into "Y".
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbAutoReg SET fstAutoRegCode = ? WHERE (fstAutoRegCode = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstAutoRegCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstAutoRegCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Added after the Current parameter to match the WHERE placeholder's position.
            ' Reversing the two adds would search for "Y" and set it to "X".
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstAutoRegCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstAutoRegCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' The default connection string comes from the same setting the other adapters use.
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' Upper bound 0, so this array has one element.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Rows arrive sorted by code.
            Me._commandCollection(0).CommandText = "SELECT fstAutoRegCode FROM tbAutoReg ORDER BY fstAutoRegCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsSettings.tbAutoRegDataTable) As Integer
            ' Like the other Fill methods, this always selects through CommandCollection(0).
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The connection is opened and closed around the read when it starts closed. The
            ' result counts the rows loaded.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsSettings.tbAutoRegDataTable) As Integer
            ' Sends only rows whose RowState is Added, Modified or Deleted. Unchanged rows produce
            ' no command and no count.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbVariablesTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Same lazy adapter pattern. Here the mapped table is tbVariables, keyed on fstVariable.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' Holds the single SELECT for tbVariables once it has been read.
        ''' </summary>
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
        ''' Getter and setter behave as in the other adapters. Whichever runs first fixes the shared
        ''' connection object for every command.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Assigning the field before reading Adapter stops InitAdapter from building a
                ' second, settings-based connection during this set.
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
                ' The loop is bounded by the array length, currently one.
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
        ''' Same positional binding rule: parameter order must equal placeholder order in each
        ''' CommandText.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tbVariables"
            ' Identity column mappings, so the DataSet columns keep the database names.
            tableMapping.ColumnMappings.Add("fstVariable", "fstVariable")
            tableMapping.ColumnMappings.Add("fstContent", "fstContent")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' The key is bound to its Original version, so a variable renamed in the grid and then
            ' deleted still removes the stored name.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbVariables WHERE (fstVariable = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstVariable", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVariable", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' VALUES order fstVariable then fstContent matches the two Parameters.Add calls below.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbVariables (fstVariable, fstContent) VALUES (?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVariable", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVariable", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContent", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Example: variable "V1" renamed to "V2" runs with "V2", the current content, then
            ' "V1". Content is written whether or not it changed.
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbVariables SET fstVariable = ?, fstContent = ? WHERE (fstVariable = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstVariable", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVariable", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstContent", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' This is the only Original-version parameter in the update, and it is tied to the
            ' WHERE placeholder.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstVariable", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstVariable", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' The same setting supplies all four adapters' default connection strings.
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' A one-element array, since the 0 is the upper bound.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Loads variables in name order.
            Me._commandCollection(0).CommandText = "SELECT fstVariable, fstContent FROM tbVariables ORDER BY fstVariable"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsSettings.tbVariablesDataTable) As Integer
            ' SelectCommand is refreshed from the array, so its connection matches whatever the
            ' Connection setter last assigned.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The return value counts the rows loaded into tbVariables.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsSettings.tbVariablesDataTable) As Integer
            ' A row whose key no longer exists in the database makes its update or delete affect
            ' no row, and that raises DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class tbTemplatesTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Same lazy adapter pattern, for tbTemplates. This adapter is the only one whose content
        ''' parameters use a long text type.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Sets ClearBeforeFill to True, as the other adapters do.
        ''' </summary>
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
        ''' Reading this property creates the default connection the first time. Assigning it
        ''' rebinds every command already built and builds any that are missing.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before Adapter is read, so a lazily built adapter binds to this value.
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
                ' Built on first read and reused afterwards.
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
        ''' Same positional parameter order rules as the other adapters. Content parameters here are
        ''' LongVarWChar instead of WChar.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            ' Routes the first result set into tbTemplates with unchanged column names.
            tableMapping.DataSetTable = "tbTemplates"
            tableMapping.ColumnMappings.Add("fstTemplateCode", "fstTemplateCode")
            tableMapping.ColumnMappings.Add("fstTemplateContent", "fstTemplateContent")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Deletes by the template code as loaded, using the Original-version parameter below.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM tbTemplates WHERE (fstTemplateCode = ?)"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstTemplateCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me._adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO tbTemplates (fstTemplateCode, fstTemplateContent) VALUES (?, ?)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstTemplateCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' LongVarWChar binds the content as long Unicode text. Size 0 lets the provider take
            ' the length from each value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstTemplateContent", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Example: template "T1" renamed to "T2" runs with "T2", the content, then "T1".
            Me._adapter.UpdateCommand.CommandText = "UPDATE tbTemplates SET fstTemplateCode = ?, fstTemplateContent = ? WHERE (fstTemplateCode = ?)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstTemplateCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateCode", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Uses the same long text type as the insert, so both commands bind content the same
            ' way.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("fstTemplateContent", Global.System.Data.OleDb.OleDbType.LongVarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateContent", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Last, to match the WHERE placeholder. It reads the Original version so that a
            ' renamed code still finds its stored row.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_fstTemplateCode", Global.System.Data.OleDb.OleDbType.WChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "fstTemplateCode", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            ' Default connection string from settings, replaced if the setter supplies a different
            ' connection.
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' The 0 is the upper bound, giving one slot, filled next.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Sorts templates by code.
            Me._commandCollection(0).CommandText = "SELECT fstTemplateCode, fstTemplateContent FROM tbTemplates ORDER BY fstTemplateCode"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        Public Overloads Overridable Function Fill(ByVal dataTable As dsSettings.tbTemplatesDataTable) As Integer
            ' Reassigned on each call, so Fill uses the command's current connection.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Rows are appended instead when ClearBeforeFill is False. The result is the number of
            ' rows loaded.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        Public Overloads Overridable Function Update(ByVal dataTable As dsSettings.tbTemplatesDataTable) As Integer
            ' Runs the insert, update and delete commands for changed rows and returns the total
            ' number of rows affected.
            Return Me.Adapter.Update(dataTable)
        End Function
    End Class

End Namespace
