' TableAdapters of dsSMSbox: read-only views.
' Written in the form the DataSet designer generates; callers set
' Connection.ConnectionString (cConStr) before the first Fill.
Option Strict Off
Option Explicit On

Namespace dsSMSboxTableAdapters

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class qInboxTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Created on first use by the Adapter property and then reused by every Fill, so its table
        ''' mapping is added only once.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' Holds the one connection that every command in _commandCollection uses. It stays Nothing
        ''' until Connection is read or assigned.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' Holds a single command in slot 0. It is built lazily by InitCommandCollection and bound
        ''' to whatever Connection returns at that moment.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        ''' <summary>
        ''' When True, Fill empties the target table before loading, so the table mirrors the query
        ''' result. The constructor turns it on.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        ''' <summary>
        ''' Lazy getter: the first read runs InitAdapter, and later reads return that same adapter
        ''' instance.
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
        ''' The getter builds a default connection on first read. The setter replaces the connection
        ''' for this adapter and all of its commands.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The new connection is stored before CommandCollection is touched. If the command
                ' list is first built inside the loop below, InitCommandCollection then reads
                ' Me.Connection and already receives this new value.
                Me._connection = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' Each slot that holds a command is rebound to the assigned connection, so a
                    ' later Fill runs against it.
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
        ''' Maps the adapter's result set onto the qInbox table of dsSMSbox. Only the SourceTable
        ''' name and column names link the query to the dataset.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' "Table" is the name DbDataAdapter gives the first result set of a Fill, so the
            ' SELECT result lands in the qInbox DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "qInbox"
            ' Source and target column names are identical. A column renamed in the SELECT needs
            ' the same rename here and in the dataset table.
            tableMapping.ColumnMappings.Add("finInboxID", "finInboxID")
            tableMapping.ColumnMappings.Add("fdtInboxDate", "fdtInboxDate")
            tableMapping.ColumnMappings.Add("fstInboxTime", "fstInboxTime")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMessage", "fstMessage")
            tableMapping.ColumnMappings.Add("fblRead", "fblRead")
            tableMapping.ColumnMappings.Add("finConcatInID", "finConcatInID")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Uses the dbAllConnectionString application setting. Assigning Connection replaces this
        ''' object and rebinds the commands.
        ''' </summary>
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' In VB the (0) is an upper bound, so this array has Length 1, and the Connection
            ' setter loop runs once.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            ' Reading the Connection property here creates the default connection if none has been
            ' assigned yet.
            Me._commandCollection(0).Connection = Me.Connection
            ' Newest first: rows are sorted by date descending, and rows on the same date by time
            ' descending. For two rows dated the same day, the one with the greater time value is
            ' listed first.
            Me._commandCollection(0).CommandText = "SELECT finInboxID, fdtInboxDate, fstInboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, fblRead, finConcatInID FROM qInbox ORDER BY fdtInboxDate DESC, fstInboxTime DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads the whole qInbox query into the given table and returns what DbDataAdapter.Fill
        ''' reports, the number of rows added or refreshed. The adapter opens a closed connection
        ''' for the call and closes it afterwards; a connection that is already open is left open.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSMSbox.qInboxDataTable) As Integer
            ' SelectCommand is assigned on every call. Both properties are lazy, so the first Fill
            ' also builds the adapter, the command and the connection.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With clearing off, rows are appended to what the table already holds. Under
            ' DbDataAdapter.Fill, a row whose primary key matches an existing row refreshes that
            ' row instead of being added again.
            If (Me.ClearBeforeFill = true) Then
                ' A Nothing table throws here when clearing is on; when clearing is off,
                ' Adapter.Fill rejects it instead.
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class qOutboxTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Same lazy pattern as the other adapters: created by the Adapter property, and its
        ''' mapping is added once by InitAdapter.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        ''' <summary>
        ''' Shared by the single outbox command and created from the setting string on first read.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection

        ''' <summary>
        ''' A one-slot command array. Slot 0 is the outbox SELECT used by Fill.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' Clearing starts on, so each Fill of qOutbox replaces the previous rows rather than
        ''' accumulating them.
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
        ''' Assigning stores the connection first and then points each existing command at it. A
        ''' command list still unbuilt is created in the loop and picks up the stored value.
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
        ''' Maps twelve outbox columns one-to-one into the qOutbox table. It lists more columns than
        ''' the inbox mapping, including finStatus, finMessageID, fstOutboxRef and fstStatus.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' Routes the first, unnamed result set into the dataset's qOutbox table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "qOutbox"
            tableMapping.ColumnMappings.Add("finOutboxID", "finOutboxID")
            tableMapping.ColumnMappings.Add("fdtOutboxDate", "fdtOutboxDate")
            tableMapping.ColumnMappings.Add("fstOutboxTime", "fstOutboxTime")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMessage", "fstMessage")
            tableMapping.ColumnMappings.Add("finStatus", "finStatus")
            tableMapping.ColumnMappings.Add("finMessageID", "finMessageID")
            tableMapping.ColumnMappings.Add("fblRead", "fblRead")
            tableMapping.ColumnMappings.Add("fstOutboxRef", "fstOutboxRef")
            tableMapping.ColumnMappings.Add("fstStatus", "fstStatus")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        ''' <summary>
        ''' Same default as the other adapters in this namespace, so all of them open the same
        ''' configured database unless Connection is reassigned.
        ''' </summary>
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        Private Sub InitCommandCollection()
            ' Upper bound 0 gives exactly one command slot.
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Unlike the inbox, sent and failed queries, this one sorts ascending, so the oldest
            ' date comes first and same-date rows run from the smallest time value up.
            Me._commandCollection(0).CommandText = "SELECT finOutboxID, fdtOutboxDate, fstOutboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, finStatus, finMessageID, fblRead, fstOutboxRef, fstStatus FROM qOutbox ORDER BY fdtOutboxDate, fstOutboxTime"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Returns the added-or-refreshed row count from DbDataAdapter.Fill. An empty qOutbox query
        ''' returns 0, and with clearing on it leaves the table empty.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSMSbox.qOutboxDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Set ClearBeforeFill to False only if the table should keep earlier rows. With no
            ' primary key match, refilled rows are appended as duplicates.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class qSentTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' Built lazily by Adapter on the first Fill and kept for the life of this component.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        ''' <summary>
        ''' True by default through the constructor; read by Fill on every call.
        ''' </summary>
        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        ''' <summary>
        ''' The first access creates the adapter and its qSent mapping; later accesses reuse them.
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
        ''' The getter falls back to a connection built from the application setting. The setter
        ''' rebinds the one command to the assigned connection.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' Stored before the loop so that lazily built commands bind to this connection
                ' rather than to a fresh default one.
                Me._connection = value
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
        ''' Maps only seven columns: identifier, date, time, number, contact, group and message.
        ''' There are no read, status or reference columns for sent rows.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' The adapter's first result set is named "Table", which this mapping sends to the
            ' qSent DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "qSent"
            tableMapping.ColumnMappings.Add("finSentID", "finSentID")
            tableMapping.ColumnMappings.Add("fdtSentDate", "fdtSentDate")
            tableMapping.ColumnMappings.Add("fstSentTime", "fstSentTime")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMessage", "fstMessage")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        ''' <summary>
        ''' Creates the single SELECT over qSent. Fill always uses slot 0.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Newest first, like the inbox: date descending, then time descending within a date.
            Me._commandCollection(0).CommandText = "SELECT finSentID, fdtSentDate, fstSentTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage FROM qSent ORDER BY fdtSentDate DESC, fstSentTime DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Fills a qSentDataTable from qSent and returns the row count reported by
        ''' DbDataAdapter.Fill.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSMSbox.qSentDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing first means rows removed from the database since the last Fill also
            ' disappear from the table.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class qFailedTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The adapter is created once on first use and carries the qFailed table mapping.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub

        ''' <summary>
        ''' InitAdapter runs only when _adapter is still Nothing, so the mapping is never added
        ''' twice.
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
        ''' Lazily defaulted like the other adapters. Assigning a connection also rebinds the
        ''' failed-items command.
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
        ''' Uses the outbox column names (finOutboxID, fdtOutboxDate, fstOutboxTime) but reads from
        ''' qFailed. It adds fstExceptionMsg and fblRetry and drops the status and reference columns
        ''' of qOutbox.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' The first result set is routed into the qFailed DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "qFailed"
            tableMapping.ColumnMappings.Add("finOutboxID", "finOutboxID")
            tableMapping.ColumnMappings.Add("fdtOutboxDate", "fdtOutboxDate")
            tableMapping.ColumnMappings.Add("fstOutboxTime", "fstOutboxTime")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMessage", "fstMessage")
            tableMapping.ColumnMappings.Add("fblRead", "fblRead")
            tableMapping.ColumnMappings.Add("fstExceptionMsg", "fstExceptionMsg")
            ' The dataset's qFailed table needs a column for each mapped name, so a change to this
            ' list must be matched there.
            tableMapping.ColumnMappings.Add("fblRetry", "fblRetry")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        ''' <summary>
        ''' Builds the one-slot command array for the qFailed SELECT.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Newest first: date descending, then time descending within a date.
            Me._commandCollection(0).CommandText = "SELECT finOutboxID, fdtOutboxDate, fstOutboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, fblRead, fstExceptionMsg, fblRetry FROM qFailed ORDER BY fdtOutboxDate DESC, fstOutboxTime DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads qFailed into the given table and returns the count reported by DbDataAdapter.Fill.
        ''' With clearing off, matching primary keys refresh rows instead of adding them.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSMSbox.qFailedDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

    <Global.System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class qOutboxSCDTableAdapter
        Inherits Global.System.ComponentModel.Component

        ''' <summary>
        ''' The adapter is created on first use and reused. It holds the qOutboxSCD mapping.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter

        Private _connection As Global.System.Data.OleDb.OleDbConnection

        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand

        Private _clearBeforeFill As Boolean

        ''' <summary>
        ''' ClearBeforeFill starts True here as in every adapter in this namespace.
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
        ''' Reading the connection lazily creates it from the setting; assigning it rebinds the
        ''' command array.
        ''' </summary>
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The connection is stored before CommandCollection is read, so a command list
                ' built inside the loop binds to the assigned connection.
                Me._connection = value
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
        ''' Maps seven columns into qOutboxSCD. The identifier finOutboxSCDid comes last, and group
        ''' code precedes mobile number, unlike the other mappings.
        ''' </summary>
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            ' Sends the adapter's first result set into the qOutboxSCD DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "qOutboxSCD"
            tableMapping.ColumnMappings.Add("fdtOutboxScdDate", "fdtOutboxScdDate")
            tableMapping.ColumnMappings.Add("fstOutboxScdTime", "fstOutboxScdTime")
            tableMapping.ColumnMappings.Add("fstGroupCode", "fstGroupCode")
            tableMapping.ColumnMappings.Add("fstMobileNo", "fstMobileNo")
            tableMapping.ColumnMappings.Add("fstContactName", "fstContactName")
            tableMapping.ColumnMappings.Add("fstMessage", "fstMessage")
            tableMapping.ColumnMappings.Add("finOutboxSCDid", "finOutboxSCDid")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection
            Me._connection.ConnectionString = Global.TeldaRel.My.MySettings.Default.dbAllConnectionString
        End Sub

        ''' <summary>
        ''' Creates the one-slot array whose SELECT reads qOutboxSCD.
        ''' </summary>
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand
            Me._commandCollection(0).Connection = Me.Connection
            ' Sorted ascending, earliest date first, and by time within a date. For two rows on
            ' the same date, the smaller time value is listed first.
            Me._commandCollection(0).CommandText = "SELECT fdtOutboxScdDate, fstOutboxScdTime, fstGroupCode, fstMobileNo, fstContactName, fstMessage, finOutboxSCDid FROM qOutboxSCD ORDER BY fdtOutboxScdDate, fstOutboxScdTime"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub

        ''' <summary>
        ''' Loads qOutboxSCD into the given table and returns the number of rows added or refreshed.
        ''' The connection is opened and closed around the call if it was closed beforehand.
        ''' </summary>
        Public Overloads Overridable Function Fill(ByVal dataTable As dsSMSbox.qOutboxSCDDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill True, earlier rows are discarded so the table reflects only the
            ' current query result.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class

End Namespace
