Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsSMSbox"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsSMSbox
    Inherits Global.System.Data.DataSet
    
    Private tableqInbox As qInboxDataTable
    
    Private tableqOutbox As qOutboxDataTable
    
    Private tableqSent As qSentDataTable
    
    Private tableqFailed As qFailedDataTable
    
    Private tableqOutboxSCD As qOutboxSCDDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("qInbox")) Is Nothing) Then
                MyBase.Tables.Add(New qInboxDataTable(ds.Tables("qInbox")))
            End If
            If (Not (ds.Tables("qOutbox")) Is Nothing) Then
                MyBase.Tables.Add(New qOutboxDataTable(ds.Tables("qOutbox")))
            End If
            If (Not (ds.Tables("qSent")) Is Nothing) Then
                MyBase.Tables.Add(New qSentDataTable(ds.Tables("qSent")))
            End If
            If (Not (ds.Tables("qFailed")) Is Nothing) Then
                MyBase.Tables.Add(New qFailedDataTable(ds.Tables("qFailed")))
            End If
            If (Not (ds.Tables("qOutboxSCD")) Is Nothing) Then
                MyBase.Tables.Add(New qOutboxSCDDataTable(ds.Tables("qOutboxSCD")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qInbox() As qInboxDataTable
        Get
            Return Me.tableqInbox
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qOutbox() As qOutboxDataTable
        Get
            Return Me.tableqOutbox
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qSent() As qSentDataTable
        Get
            Return Me.tableqSent
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qFailed() As qFailedDataTable
        Get
            Return Me.tableqFailed
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qOutboxSCD() As qOutboxSCDDataTable
        Get
            Return Me.tableqOutboxSCD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsSMSbox = CType(MyBase.Clone,dsSMSbox)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("qInbox")) Is Nothing) Then
                MyBase.Tables.Add(New qInboxDataTable(ds.Tables("qInbox")))
            End If
            If (Not (ds.Tables("qOutbox")) Is Nothing) Then
                MyBase.Tables.Add(New qOutboxDataTable(ds.Tables("qOutbox")))
            End If
            If (Not (ds.Tables("qSent")) Is Nothing) Then
                MyBase.Tables.Add(New qSentDataTable(ds.Tables("qSent")))
            End If
            If (Not (ds.Tables("qFailed")) Is Nothing) Then
                MyBase.Tables.Add(New qFailedDataTable(ds.Tables("qFailed")))
            End If
            If (Not (ds.Tables("qOutboxSCD")) Is Nothing) Then
                MyBase.Tables.Add(New qOutboxSCDDataTable(ds.Tables("qOutboxSCD")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableqInbox = CType(MyBase.Tables("qInbox"),qInboxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqInbox) Is Nothing) Then
                Me.tableqInbox.InitVars
            End If
        End If
        Me.tableqOutbox = CType(MyBase.Tables("qOutbox"),qOutboxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqOutbox) Is Nothing) Then
                Me.tableqOutbox.InitVars
            End If
        End If
        Me.tableqSent = CType(MyBase.Tables("qSent"),qSentDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqSent) Is Nothing) Then
                Me.tableqSent.InitVars
            End If
        End If
        Me.tableqFailed = CType(MyBase.Tables("qFailed"),qFailedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqFailed) Is Nothing) Then
                Me.tableqFailed.InitVars
            End If
        End If
        Me.tableqOutboxSCD = CType(MyBase.Tables("qOutboxSCD"),qOutboxSCDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqOutboxSCD) Is Nothing) Then
                Me.tableqOutboxSCD.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsSMSbox"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsSMSbox.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableqInbox = New qInboxDataTable()
        MyBase.Tables.Add(Me.tableqInbox)
        Me.tableqOutbox = New qOutboxDataTable()
        MyBase.Tables.Add(Me.tableqOutbox)
        Me.tableqSent = New qSentDataTable()
        MyBase.Tables.Add(Me.tableqSent)
        Me.tableqFailed = New qFailedDataTable()
        MyBase.Tables.Add(Me.tableqFailed)
        Me.tableqOutboxSCD = New qOutboxSCDDataTable()
        MyBase.Tables.Add(Me.tableqOutboxSCD)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqInbox() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqOutbox() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqSent() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqFailed() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqOutboxSCD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsSMSbox = New dsSMSbox()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub qInboxRowChangeEventHandler(ByVal sender As Object, ByVal e As qInboxRowChangeEvent)
    
    Public Delegate Sub qOutboxRowChangeEventHandler(ByVal sender As Object, ByVal e As qOutboxRowChangeEvent)
    
    Public Delegate Sub qSentRowChangeEventHandler(ByVal sender As Object, ByVal e As qSentRowChangeEvent)
    
    Public Delegate Sub qFailedRowChangeEventHandler(ByVal sender As Object, ByVal e As qFailedRowChangeEvent)
    
    Public Delegate Sub qOutboxSCDRowChangeEventHandler(ByVal sender As Object, ByVal e As qOutboxSCDRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qInboxDataTable
        Inherits Global.System.Data.TypedTableBase(Of qInboxRow)
        
        Private columnfinInboxID As Global.System.Data.DataColumn
        
        Private columnfdtInboxDate As Global.System.Data.DataColumn
        
        Private columnfstInboxTime As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMessage As Global.System.Data.DataColumn
        
        Private columnfblRead As Global.System.Data.DataColumn
        
        Private columnfinConcatInID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qInbox"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finInboxIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinInboxID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtInboxDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtInboxDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstInboxTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstInboxTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblReadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblRead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finConcatInIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinConcatInID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qInboxRow
            Get
                Return CType(Me.Rows(index),qInboxRow)
            End Get
        End Property
        
        Public Event qInboxRowChanging As qInboxRowChangeEventHandler
        
        Public Event qInboxRowChanged As qInboxRowChangeEventHandler
        
        Public Event qInboxRowDeleting As qInboxRowChangeEventHandler
        
        Public Event qInboxRowDeleted As qInboxRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqInboxRow(ByVal row As qInboxRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqInboxRow(ByVal fdtInboxDate As Date, ByVal fstInboxTime As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fstGroupCode As String, ByVal fstMessage As String, ByVal fblRead As Boolean, ByVal finConcatInID As Integer) As qInboxRow
            Dim rowqInboxRow As qInboxRow = CType(Me.NewRow,qInboxRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fdtInboxDate, fstInboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, fblRead, finConcatInID}
            rowqInboxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqInboxRow)
            Return rowqInboxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qInboxDataTable = CType(MyBase.Clone,qInboxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qInboxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinInboxID = MyBase.Columns("finInboxID")
            Me.columnfdtInboxDate = MyBase.Columns("fdtInboxDate")
            Me.columnfstInboxTime = MyBase.Columns("fstInboxTime")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMessage = MyBase.Columns("fstMessage")
            Me.columnfblRead = MyBase.Columns("fblRead")
            Me.columnfinConcatInID = MyBase.Columns("finConcatInID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinInboxID = New Global.System.Data.DataColumn("finInboxID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinInboxID)
            Me.columnfdtInboxDate = New Global.System.Data.DataColumn("fdtInboxDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtInboxDate)
            Me.columnfstInboxTime = New Global.System.Data.DataColumn("fstInboxTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstInboxTime)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMessage = New Global.System.Data.DataColumn("fstMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMessage)
            Me.columnfblRead = New Global.System.Data.DataColumn("fblRead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblRead)
            Me.columnfinConcatInID = New Global.System.Data.DataColumn("finConcatInID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinConcatInID)
            Me.columnfinInboxID.AutoIncrement = true
            Me.columnfinInboxID.AutoIncrementSeed = -1
            Me.columnfinInboxID.AutoIncrementStep = -1
            Me.columnfstInboxTime.MaxLength = 8
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMessage.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqInboxRow() As qInboxRow
            Return CType(Me.NewRow,qInboxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qInboxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qInboxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qInboxRowChanged(Me, New qInboxRowChangeEvent(CType(e.Row,qInboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qInboxRowChanging(Me, New qInboxRowChangeEvent(CType(e.Row,qInboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qInboxRowDeleted(Me, New qInboxRowChangeEvent(CType(e.Row,qInboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qInboxRowDeleting(Me, New qInboxRowChangeEvent(CType(e.Row,qInboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqInboxRow(ByVal row As qInboxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSMSbox = New dsSMSbox()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qInboxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qOutboxDataTable
        Inherits Global.System.Data.TypedTableBase(Of qOutboxRow)
        
        Private columnfinOutboxID As Global.System.Data.DataColumn
        
        Private columnfdtOutboxDate As Global.System.Data.DataColumn
        
        Private columnfstOutboxTime As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMessage As Global.System.Data.DataColumn
        
        Private columnfinStatus As Global.System.Data.DataColumn
        
        Private columnfinMessageID As Global.System.Data.DataColumn
        
        Private columnfblRead As Global.System.Data.DataColumn
        
        Private columnfstOutboxRef As Global.System.Data.DataColumn
        
        Private columnfstStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qOutbox"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finOutboxIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinOutboxID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtOutboxDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtOutboxDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstOutboxTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstOutboxTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finMessageIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinMessageID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblReadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblRead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstOutboxRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstOutboxRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qOutboxRow
            Get
                Return CType(Me.Rows(index),qOutboxRow)
            End Get
        End Property
        
        Public Event qOutboxRowChanging As qOutboxRowChangeEventHandler
        
        Public Event qOutboxRowChanged As qOutboxRowChangeEventHandler
        
        Public Event qOutboxRowDeleting As qOutboxRowChangeEventHandler
        
        Public Event qOutboxRowDeleted As qOutboxRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqOutboxRow(ByVal row As qOutboxRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqOutboxRow(ByVal fdtOutboxDate As Date, ByVal fstOutboxTime As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fstGroupCode As String, ByVal fstMessage As String, ByVal finStatus As Byte, ByVal finMessageID As Integer, ByVal fblRead As Boolean, ByVal fstOutboxRef As String, ByVal fstStatus As String) As qOutboxRow
            Dim rowqOutboxRow As qOutboxRow = CType(Me.NewRow,qOutboxRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fdtOutboxDate, fstOutboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, finStatus, finMessageID, fblRead, fstOutboxRef, fstStatus}
            rowqOutboxRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqOutboxRow)
            Return rowqOutboxRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qOutboxDataTable = CType(MyBase.Clone,qOutboxDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qOutboxDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinOutboxID = MyBase.Columns("finOutboxID")
            Me.columnfdtOutboxDate = MyBase.Columns("fdtOutboxDate")
            Me.columnfstOutboxTime = MyBase.Columns("fstOutboxTime")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMessage = MyBase.Columns("fstMessage")
            Me.columnfinStatus = MyBase.Columns("finStatus")
            Me.columnfinMessageID = MyBase.Columns("finMessageID")
            Me.columnfblRead = MyBase.Columns("fblRead")
            Me.columnfstOutboxRef = MyBase.Columns("fstOutboxRef")
            Me.columnfstStatus = MyBase.Columns("fstStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinOutboxID = New Global.System.Data.DataColumn("finOutboxID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinOutboxID)
            Me.columnfdtOutboxDate = New Global.System.Data.DataColumn("fdtOutboxDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtOutboxDate)
            Me.columnfstOutboxTime = New Global.System.Data.DataColumn("fstOutboxTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstOutboxTime)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMessage = New Global.System.Data.DataColumn("fstMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMessage)
            Me.columnfinStatus = New Global.System.Data.DataColumn("finStatus", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinStatus)
            Me.columnfinMessageID = New Global.System.Data.DataColumn("finMessageID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinMessageID)
            Me.columnfblRead = New Global.System.Data.DataColumn("fblRead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblRead)
            Me.columnfstOutboxRef = New Global.System.Data.DataColumn("fstOutboxRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstOutboxRef)
            Me.columnfstStatus = New Global.System.Data.DataColumn("fstStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstStatus)
            Me.columnfinOutboxID.AutoIncrement = true
            Me.columnfinOutboxID.AutoIncrementSeed = -1
            Me.columnfinOutboxID.AutoIncrementStep = -1
            Me.columnfstOutboxTime.MaxLength = 8
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMessage.MaxLength = 536870910
            Me.columnfstOutboxRef.MaxLength = 18
            Me.columnfstStatus.ReadOnly = true
            Me.columnfstStatus.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqOutboxRow() As qOutboxRow
            Return CType(Me.NewRow,qOutboxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qOutboxRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qOutboxRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qOutboxRowChanged(Me, New qOutboxRowChangeEvent(CType(e.Row,qOutboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qOutboxRowChanging(Me, New qOutboxRowChangeEvent(CType(e.Row,qOutboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qOutboxRowDeleted(Me, New qOutboxRowChangeEvent(CType(e.Row,qOutboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qOutboxRowDeleting(Me, New qOutboxRowChangeEvent(CType(e.Row,qOutboxRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqOutboxRow(ByVal row As qOutboxRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSMSbox = New dsSMSbox()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qOutboxDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qSentDataTable
        Inherits Global.System.Data.TypedTableBase(Of qSentRow)
        
        Private columnfinSentID As Global.System.Data.DataColumn
        
        Private columnfdtSentDate As Global.System.Data.DataColumn
        
        Private columnfstSentTime As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMessage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qSent"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finSentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinSentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtSentDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtSentDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstSentTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstSentTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qSentRow
            Get
                Return CType(Me.Rows(index),qSentRow)
            End Get
        End Property
        
        Public Event qSentRowChanging As qSentRowChangeEventHandler
        
        Public Event qSentRowChanged As qSentRowChangeEventHandler
        
        Public Event qSentRowDeleting As qSentRowChangeEventHandler
        
        Public Event qSentRowDeleted As qSentRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqSentRow(ByVal row As qSentRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqSentRow(ByVal fdtSentDate As Date, ByVal fstSentTime As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fstGroupCode As String, ByVal fstMessage As String) As qSentRow
            Dim rowqSentRow As qSentRow = CType(Me.NewRow,qSentRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fdtSentDate, fstSentTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage}
            rowqSentRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqSentRow)
            Return rowqSentRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qSentDataTable = CType(MyBase.Clone,qSentDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qSentDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinSentID = MyBase.Columns("finSentID")
            Me.columnfdtSentDate = MyBase.Columns("fdtSentDate")
            Me.columnfstSentTime = MyBase.Columns("fstSentTime")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMessage = MyBase.Columns("fstMessage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinSentID = New Global.System.Data.DataColumn("finSentID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinSentID)
            Me.columnfdtSentDate = New Global.System.Data.DataColumn("fdtSentDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtSentDate)
            Me.columnfstSentTime = New Global.System.Data.DataColumn("fstSentTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstSentTime)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMessage = New Global.System.Data.DataColumn("fstMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMessage)
            Me.columnfinSentID.AutoIncrement = true
            Me.columnfinSentID.AutoIncrementSeed = -1
            Me.columnfinSentID.AutoIncrementStep = -1
            Me.columnfstSentTime.MaxLength = 8
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMessage.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqSentRow() As qSentRow
            Return CType(Me.NewRow,qSentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qSentRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qSentRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qSentRowChanged(Me, New qSentRowChangeEvent(CType(e.Row,qSentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qSentRowChanging(Me, New qSentRowChangeEvent(CType(e.Row,qSentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qSentRowDeleted(Me, New qSentRowChangeEvent(CType(e.Row,qSentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qSentRowDeleting(Me, New qSentRowChangeEvent(CType(e.Row,qSentRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqSentRow(ByVal row As qSentRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSMSbox = New dsSMSbox()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qSentDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qFailedDataTable
        Inherits Global.System.Data.TypedTableBase(Of qFailedRow)
        
        Private columnfinOutboxID As Global.System.Data.DataColumn
        
        Private columnfdtOutboxDate As Global.System.Data.DataColumn
        
        Private columnfstOutboxTime As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMessage As Global.System.Data.DataColumn
        
        Private columnfblRead As Global.System.Data.DataColumn
        
        Private columnfstExceptionMsg As Global.System.Data.DataColumn
        
        Private columnfblRetry As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qFailed"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finOutboxIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinOutboxID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtOutboxDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtOutboxDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstOutboxTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstOutboxTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblReadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblRead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstExceptionMsgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstExceptionMsg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblRetryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblRetry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qFailedRow
            Get
                Return CType(Me.Rows(index),qFailedRow)
            End Get
        End Property
        
        Public Event qFailedRowChanging As qFailedRowChangeEventHandler
        
        Public Event qFailedRowChanged As qFailedRowChangeEventHandler
        
        Public Event qFailedRowDeleting As qFailedRowChangeEventHandler
        
        Public Event qFailedRowDeleted As qFailedRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqFailedRow(ByVal row As qFailedRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqFailedRow(ByVal fdtOutboxDate As Date, ByVal fstOutboxTime As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fstGroupCode As String, ByVal fstMessage As String, ByVal fblRead As Boolean, ByVal fstExceptionMsg As String, ByVal fblRetry As Boolean) As qFailedRow
            Dim rowqFailedRow As qFailedRow = CType(Me.NewRow,qFailedRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fdtOutboxDate, fstOutboxTime, fstMobileNo, fstContactName, fstGroupCode, fstMessage, fblRead, fstExceptionMsg, fblRetry}
            rowqFailedRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqFailedRow)
            Return rowqFailedRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qFailedDataTable = CType(MyBase.Clone,qFailedDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qFailedDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinOutboxID = MyBase.Columns("finOutboxID")
            Me.columnfdtOutboxDate = MyBase.Columns("fdtOutboxDate")
            Me.columnfstOutboxTime = MyBase.Columns("fstOutboxTime")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMessage = MyBase.Columns("fstMessage")
            Me.columnfblRead = MyBase.Columns("fblRead")
            Me.columnfstExceptionMsg = MyBase.Columns("fstExceptionMsg")
            Me.columnfblRetry = MyBase.Columns("fblRetry")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinOutboxID = New Global.System.Data.DataColumn("finOutboxID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinOutboxID)
            Me.columnfdtOutboxDate = New Global.System.Data.DataColumn("fdtOutboxDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtOutboxDate)
            Me.columnfstOutboxTime = New Global.System.Data.DataColumn("fstOutboxTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstOutboxTime)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMessage = New Global.System.Data.DataColumn("fstMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMessage)
            Me.columnfblRead = New Global.System.Data.DataColumn("fblRead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblRead)
            Me.columnfstExceptionMsg = New Global.System.Data.DataColumn("fstExceptionMsg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstExceptionMsg)
            Me.columnfblRetry = New Global.System.Data.DataColumn("fblRetry", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblRetry)
            Me.columnfinOutboxID.AutoIncrement = true
            Me.columnfinOutboxID.AutoIncrementSeed = -1
            Me.columnfinOutboxID.AutoIncrementStep = -1
            Me.columnfstOutboxTime.MaxLength = 8
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMessage.MaxLength = 536870910
            Me.columnfstExceptionMsg.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqFailedRow() As qFailedRow
            Return CType(Me.NewRow,qFailedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qFailedRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qFailedRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qFailedRowChanged(Me, New qFailedRowChangeEvent(CType(e.Row,qFailedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qFailedRowChanging(Me, New qFailedRowChangeEvent(CType(e.Row,qFailedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qFailedRowDeleted(Me, New qFailedRowChangeEvent(CType(e.Row,qFailedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qFailedRowDeleting(Me, New qFailedRowChangeEvent(CType(e.Row,qFailedRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqFailedRow(ByVal row As qFailedRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSMSbox = New dsSMSbox()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qFailedDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qOutboxSCDDataTable
        Inherits Global.System.Data.TypedTableBase(Of qOutboxSCDRow)
        
        Private columnfdtOutboxScdDate As Global.System.Data.DataColumn
        
        Private columnfstOutboxScdTime As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfstMessage As Global.System.Data.DataColumn
        
        Private columnfinOutboxSCDid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qOutboxSCD"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtOutboxScdDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtOutboxScdDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstOutboxScdTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstOutboxScdTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property finOutboxSCDidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinOutboxSCDid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qOutboxSCDRow
            Get
                Return CType(Me.Rows(index),qOutboxSCDRow)
            End Get
        End Property
        
        Public Event qOutboxSCDRowChanging As qOutboxSCDRowChangeEventHandler
        
        Public Event qOutboxSCDRowChanged As qOutboxSCDRowChangeEventHandler
        
        Public Event qOutboxSCDRowDeleting As qOutboxSCDRowChangeEventHandler
        
        Public Event qOutboxSCDRowDeleted As qOutboxSCDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqOutboxSCDRow(ByVal row As qOutboxSCDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqOutboxSCDRow(ByVal fdtOutboxScdDate As Date, ByVal fstOutboxScdTime As String, ByVal fstGroupCode As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fstMessage As String) As qOutboxSCDRow
            Dim rowqOutboxSCDRow As qOutboxSCDRow = CType(Me.NewRow,qOutboxSCDRow)
            Dim columnValuesArray() As Object = New Object() {fdtOutboxScdDate, fstOutboxScdTime, fstGroupCode, fstMobileNo, fstContactName, fstMessage, Nothing}
            rowqOutboxSCDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqOutboxSCDRow)
            Return rowqOutboxSCDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qOutboxSCDDataTable = CType(MyBase.Clone,qOutboxSCDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qOutboxSCDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfdtOutboxScdDate = MyBase.Columns("fdtOutboxScdDate")
            Me.columnfstOutboxScdTime = MyBase.Columns("fstOutboxScdTime")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfstMessage = MyBase.Columns("fstMessage")
            Me.columnfinOutboxSCDid = MyBase.Columns("finOutboxSCDid")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfdtOutboxScdDate = New Global.System.Data.DataColumn("fdtOutboxScdDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtOutboxScdDate)
            Me.columnfstOutboxScdTime = New Global.System.Data.DataColumn("fstOutboxScdTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstOutboxScdTime)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfstMessage = New Global.System.Data.DataColumn("fstMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMessage)
            Me.columnfinOutboxSCDid = New Global.System.Data.DataColumn("finOutboxSCDid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinOutboxSCDid)
            Me.columnfstOutboxScdTime.MaxLength = 8
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstMessage.MaxLength = 536870910
            Me.columnfinOutboxSCDid.AutoIncrement = true
            Me.columnfinOutboxSCDid.AutoIncrementSeed = -1
            Me.columnfinOutboxSCDid.AutoIncrementStep = -1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqOutboxSCDRow() As qOutboxSCDRow
            Return CType(Me.NewRow,qOutboxSCDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qOutboxSCDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qOutboxSCDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent qOutboxSCDRowChanged(Me, New qOutboxSCDRowChangeEvent(CType(e.Row,qOutboxSCDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent qOutboxSCDRowChanging(Me, New qOutboxSCDRowChangeEvent(CType(e.Row,qOutboxSCDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent qOutboxSCDRowDeleted(Me, New qOutboxSCDRowChangeEvent(CType(e.Row,qOutboxSCDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent qOutboxSCDRowDeleting(Me, New qOutboxSCDRowChangeEvent(CType(e.Row,qOutboxSCDRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqOutboxSCDRow(ByVal row As qOutboxSCDRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSMSbox = New dsSMSbox()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qOutboxSCDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qInboxRow
        Inherits Global.System.Data.DataRow
        
        Private tableqInbox As qInboxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqInbox = CType(Me.Table,qInboxDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finInboxID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.finInboxIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finInboxID' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.finInboxIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtInboxDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fdtInboxDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtInboxDate' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fdtInboxDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstInboxTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fstInboxTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstInboxTime' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fstInboxTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fstMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMessage' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fstMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblRead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.fblReadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblRead' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.fblReadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finConcatInID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqInbox.finConcatInIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finConcatInID' in table 'qInbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqInbox.finConcatInIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinInboxIDNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.finInboxIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinInboxIDNull()
            Me(Me.tableqInbox.finInboxIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtInboxDateNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fdtInboxDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtInboxDateNull()
            Me(Me.tableqInbox.fdtInboxDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstInboxTimeNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fstInboxTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstInboxTimeNull()
            Me(Me.tableqInbox.fstInboxTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tableqInbox.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tableqInbox.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tableqInbox.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMessageNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fstMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMessageNull()
            Me(Me.tableqInbox.fstMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblReadNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.fblReadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblReadNull()
            Me(Me.tableqInbox.fblReadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinConcatInIDNull() As Boolean
            Return Me.IsNull(Me.tableqInbox.finConcatInIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinConcatInIDNull()
            Me(Me.tableqInbox.finConcatInIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qOutboxRow
        Inherits Global.System.Data.DataRow
        
        Private tableqOutbox As qOutboxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqOutbox = CType(Me.Table,qOutboxDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finOutboxID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.finOutboxIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finOutboxID' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.finOutboxIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtOutboxDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fdtOutboxDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtOutboxDate' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fdtOutboxDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstOutboxTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstOutboxTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstOutboxTime' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstOutboxTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMessage' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finStatus() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.finStatusColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finStatus' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.finStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finMessageID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.finMessageIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finMessageID' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.finMessageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblRead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fblReadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblRead' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fblReadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstOutboxRef() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstOutboxRefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstOutboxRef' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstOutboxRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutbox.fstStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstStatus' in table 'qOutbox' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutbox.fstStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinOutboxIDNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.finOutboxIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinOutboxIDNull()
            Me(Me.tableqOutbox.finOutboxIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtOutboxDateNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fdtOutboxDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtOutboxDateNull()
            Me(Me.tableqOutbox.fdtOutboxDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstOutboxTimeNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstOutboxTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstOutboxTimeNull()
            Me(Me.tableqOutbox.fstOutboxTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tableqOutbox.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tableqOutbox.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tableqOutbox.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMessageNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMessageNull()
            Me(Me.tableqOutbox.fstMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinStatusNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.finStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinStatusNull()
            Me(Me.tableqOutbox.finStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinMessageIDNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.finMessageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinMessageIDNull()
            Me(Me.tableqOutbox.finMessageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblReadNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fblReadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblReadNull()
            Me(Me.tableqOutbox.fblReadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstOutboxRefNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstOutboxRefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstOutboxRefNull()
            Me(Me.tableqOutbox.fstOutboxRefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstStatusNull() As Boolean
            Return Me.IsNull(Me.tableqOutbox.fstStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstStatusNull()
            Me(Me.tableqOutbox.fstStatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qSentRow
        Inherits Global.System.Data.DataRow
        
        Private tableqSent As qSentDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqSent = CType(Me.Table,qSentDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finSentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqSent.finSentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finSentID' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.finSentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtSentDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fdtSentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtSentDate' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fdtSentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstSentTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fstSentTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstSentTime' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fstSentTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqSent.fstMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMessage' in table 'qSent' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqSent.fstMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinSentIDNull() As Boolean
            Return Me.IsNull(Me.tableqSent.finSentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinSentIDNull()
            Me(Me.tableqSent.finSentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtSentDateNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fdtSentDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtSentDateNull()
            Me(Me.tableqSent.fdtSentDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstSentTimeNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fstSentTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstSentTimeNull()
            Me(Me.tableqSent.fstSentTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tableqSent.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tableqSent.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tableqSent.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMessageNull() As Boolean
            Return Me.IsNull(Me.tableqSent.fstMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMessageNull()
            Me(Me.tableqSent.fstMessageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qFailedRow
        Inherits Global.System.Data.DataRow
        
        Private tableqFailed As qFailedDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqFailed = CType(Me.Table,qFailedDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finOutboxID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.finOutboxIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finOutboxID' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.finOutboxIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtOutboxDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fdtOutboxDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtOutboxDate' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fdtOutboxDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstOutboxTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstOutboxTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstOutboxTime' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstOutboxTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMessage' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblRead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fblReadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblRead' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fblReadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstExceptionMsg() As String
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fstExceptionMsgColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstExceptionMsg' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fstExceptionMsgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblRetry() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqFailed.fblRetryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblRetry' in table 'qFailed' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqFailed.fblRetryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinOutboxIDNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.finOutboxIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinOutboxIDNull()
            Me(Me.tableqFailed.finOutboxIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtOutboxDateNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fdtOutboxDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtOutboxDateNull()
            Me(Me.tableqFailed.fdtOutboxDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstOutboxTimeNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstOutboxTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstOutboxTimeNull()
            Me(Me.tableqFailed.fstOutboxTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tableqFailed.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tableqFailed.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tableqFailed.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMessageNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMessageNull()
            Me(Me.tableqFailed.fstMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblReadNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fblReadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblReadNull()
            Me(Me.tableqFailed.fblReadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstExceptionMsgNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fstExceptionMsgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstExceptionMsgNull()
            Me(Me.tableqFailed.fstExceptionMsgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblRetryNull() As Boolean
            Return Me.IsNull(Me.tableqFailed.fblRetryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblRetryNull()
            Me(Me.tableqFailed.fblRetryColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qOutboxSCDRow
        Inherits Global.System.Data.DataRow
        
        Private tableqOutboxSCD As qOutboxSCDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqOutboxSCD = CType(Me.Table,qOutboxSCDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtOutboxScdDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fdtOutboxScdDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtOutboxScdDate' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fdtOutboxScdDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstOutboxScdTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fstOutboxScdTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstOutboxScdTime' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fstOutboxScdTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.fstMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMessage' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.fstMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finOutboxSCDid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableqOutboxSCD.finOutboxSCDidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'finOutboxSCDid' in table 'qOutboxSCD' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqOutboxSCD.finOutboxSCDidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtOutboxScdDateNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fdtOutboxScdDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtOutboxScdDateNull()
            Me(Me.tableqOutboxSCD.fdtOutboxScdDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstOutboxScdTimeNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fstOutboxScdTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstOutboxScdTimeNull()
            Me(Me.tableqOutboxSCD.fstOutboxScdTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tableqOutboxSCD.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tableqOutboxSCD.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tableqOutboxSCD.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMessageNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.fstMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMessageNull()
            Me(Me.tableqOutboxSCD.fstMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfinOutboxSCDidNull() As Boolean
            Return Me.IsNull(Me.tableqOutboxSCD.finOutboxSCDidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfinOutboxSCDidNull()
            Me(Me.tableqOutboxSCD.finOutboxSCDidColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qInboxRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qInboxRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qInboxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qInboxRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qOutboxRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qOutboxRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qOutboxRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qOutboxRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qSentRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qSentRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qSentRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qSentRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qFailedRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qFailedRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qFailedRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qFailedRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qOutboxSCDRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qOutboxSCDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qOutboxSCDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qOutboxSCDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
