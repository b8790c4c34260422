Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsGroupsContacts"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsGroupsContacts
    Inherits Global.System.Data.DataSet
    
    Private tabletbGroups As tbGroupsDataTable
    
    Private tabletbContacts As tbContactsDataTable
    
    Private tabletrGroupMembersTemp As trGroupMembersTempDataTable
    
    Private tabletbContactsUnsub As tbContactsUnsubDataTable
    
    Private tabletbInternalContacts As tbInternalContactsDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbGroups")) Is Nothing) Then
                MyBase.Tables.Add(New tbGroupsDataTable(ds.Tables("tbGroups")))
            End If
            If (Not (ds.Tables("tbContacts")) Is Nothing) Then
                MyBase.Tables.Add(New tbContactsDataTable(ds.Tables("tbContacts")))
            End If
            If (Not (ds.Tables("trGroupMembersTemp")) Is Nothing) Then
                MyBase.Tables.Add(New trGroupMembersTempDataTable(ds.Tables("trGroupMembersTemp")))
            End If
            If (Not (ds.Tables("tbContactsUnsub")) Is Nothing) Then
                MyBase.Tables.Add(New tbContactsUnsubDataTable(ds.Tables("tbContactsUnsub")))
            End If
            If (Not (ds.Tables("tbInternalContacts")) Is Nothing) Then
                MyBase.Tables.Add(New tbInternalContactsDataTable(ds.Tables("tbInternalContacts")))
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
    Public ReadOnly Property tbGroups() As tbGroupsDataTable
        Get
            Return Me.tabletbGroups
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbContacts() As tbContactsDataTable
        Get
            Return Me.tabletbContacts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property trGroupMembersTemp() As trGroupMembersTempDataTable
        Get
            Return Me.tabletrGroupMembersTemp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbContactsUnsub() As tbContactsUnsubDataTable
        Get
            Return Me.tabletbContactsUnsub
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbInternalContacts() As tbInternalContactsDataTable
        Get
            Return Me.tabletbInternalContacts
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
        Dim cln As dsGroupsContacts = CType(MyBase.Clone,dsGroupsContacts)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbGroups")) Is Nothing) Then
                MyBase.Tables.Add(New tbGroupsDataTable(ds.Tables("tbGroups")))
            End If
            If (Not (ds.Tables("tbContacts")) Is Nothing) Then
                MyBase.Tables.Add(New tbContactsDataTable(ds.Tables("tbContacts")))
            End If
            If (Not (ds.Tables("trGroupMembersTemp")) Is Nothing) Then
                MyBase.Tables.Add(New trGroupMembersTempDataTable(ds.Tables("trGroupMembersTemp")))
            End If
            If (Not (ds.Tables("tbContactsUnsub")) Is Nothing) Then
                MyBase.Tables.Add(New tbContactsUnsubDataTable(ds.Tables("tbContactsUnsub")))
            End If
            If (Not (ds.Tables("tbInternalContacts")) Is Nothing) Then
                MyBase.Tables.Add(New tbInternalContactsDataTable(ds.Tables("tbInternalContacts")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tabletbGroups = CType(MyBase.Tables("tbGroups"),tbGroupsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbGroups) Is Nothing) Then
                Me.tabletbGroups.InitVars
            End If
        End If
        Me.tabletbContacts = CType(MyBase.Tables("tbContacts"),tbContactsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbContacts) Is Nothing) Then
                Me.tabletbContacts.InitVars
            End If
        End If
        Me.tabletrGroupMembersTemp = CType(MyBase.Tables("trGroupMembersTemp"),trGroupMembersTempDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletrGroupMembersTemp) Is Nothing) Then
                Me.tabletrGroupMembersTemp.InitVars
            End If
        End If
        Me.tabletbContactsUnsub = CType(MyBase.Tables("tbContactsUnsub"),tbContactsUnsubDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbContactsUnsub) Is Nothing) Then
                Me.tabletbContactsUnsub.InitVars
            End If
        End If
        Me.tabletbInternalContacts = CType(MyBase.Tables("tbInternalContacts"),tbInternalContactsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbInternalContacts) Is Nothing) Then
                Me.tabletbInternalContacts.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsGroupsContacts"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsGroupsContacts.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbGroups = New tbGroupsDataTable
        MyBase.Tables.Add(Me.tabletbGroups)
        Me.tabletbContacts = New tbContactsDataTable
        MyBase.Tables.Add(Me.tabletbContacts)
        Me.tabletrGroupMembersTemp = New trGroupMembersTempDataTable
        MyBase.Tables.Add(Me.tabletrGroupMembersTemp)
        Me.tabletbContactsUnsub = New tbContactsUnsubDataTable
        MyBase.Tables.Add(Me.tabletbContactsUnsub)
        Me.tabletbInternalContacts = New tbInternalContactsDataTable
        MyBase.Tables.Add(Me.tabletbInternalContacts)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbGroups() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbContacts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetrGroupMembersTemp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbContactsUnsub() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbInternalContacts() As Boolean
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
        Dim ds As dsGroupsContacts = New dsGroupsContacts
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    Public Delegate Sub tbGroupsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbGroupsRowChangeEvent)
    
    Public Delegate Sub tbContactsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbContactsRowChangeEvent)
    
    Public Delegate Sub trGroupMembersTempRowChangeEventHandler(ByVal sender As Object, ByVal e As trGroupMembersTempRowChangeEvent)
    
    Public Delegate Sub tbContactsUnsubRowChangeEventHandler(ByVal sender As Object, ByVal e As tbContactsUnsubRowChangeEvent)
    
    Public Delegate Sub tbInternalContactsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbInternalContactsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbGroupsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbGroupsRow)
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbGroups"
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
        Public ReadOnly Property fstGroupCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstGroupCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbGroupsRow
            Get
                Return CType(Me.Rows(index),tbGroupsRow)
            End Get
        End Property
        
        Public Event tbGroupsRowChanging As tbGroupsRowChangeEventHandler
        
        Public Event tbGroupsRowChanged As tbGroupsRowChangeEventHandler
        
        Public Event tbGroupsRowDeleting As tbGroupsRowChangeEventHandler
        
        Public Event tbGroupsRowDeleted As tbGroupsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbGroupsRow(ByVal row As tbGroupsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbGroupsRow(ByVal fstGroupCode As String) As tbGroupsRow
            Dim rowtbGroupsRow As tbGroupsRow = CType(Me.NewRow,tbGroupsRow)
            Dim columnValuesArray() As Object = New Object() {fstGroupCode}
            rowtbGroupsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbGroupsRow)
            Return rowtbGroupsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfstGroupCode(ByVal fstGroupCode As String) As tbGroupsRow
            Return CType(Me.Rows.Find(New Object() {fstGroupCode}),tbGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbGroupsDataTable = CType(MyBase.Clone,tbGroupsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbGroupsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfstGroupCode}, true))
            Me.columnfstGroupCode.AllowDBNull = false
            Me.columnfstGroupCode.Unique = true
            Me.columnfstGroupCode.MaxLength = 30
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbGroupsRow() As tbGroupsRow
            Return CType(Me.NewRow,tbGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbGroupsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbGroupsRowChanged(Me, New tbGroupsRowChangeEvent(CType(e.Row,tbGroupsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbGroupsRowChanging(Me, New tbGroupsRowChangeEvent(CType(e.Row,tbGroupsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbGroupsRowDeleted(Me, New tbGroupsRowChangeEvent(CType(e.Row,tbGroupsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbGroupsRowDeleting(Me, New tbGroupsRowChangeEvent(CType(e.Row,tbGroupsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbGroupsRow(ByVal row As tbGroupsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsGroupsContacts = New dsGroupsContacts
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbGroupsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbContactsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbContactsRow)
        
        Private columnfinContactID As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfdtBirthDate As Global.System.Data.DataColumn
        
        Private columnfblSendBirthdaySMS As Global.System.Data.DataColumn
        
        Private columnfstVar1 As Global.System.Data.DataColumn
        
        Private columnfstVar2 As Global.System.Data.DataColumn
        
        Private columnfstVar3 As Global.System.Data.DataColumn
        
        Private columnfstVar4 As Global.System.Data.DataColumn
        
        Private columnfstVar5 As Global.System.Data.DataColumn
        
        Private columnfdtLastBirthdaySMS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbContacts"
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
        Public ReadOnly Property finContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinContactID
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
        Public ReadOnly Property fdtBirthDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtBirthDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblSendBirthdaySMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblSendBirthdaySMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtLastBirthdaySMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtLastBirthdaySMS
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbContactsRow
            Get
                Return CType(Me.Rows(index),tbContactsRow)
            End Get
        End Property
        
        Public Event tbContactsRowChanging As tbContactsRowChangeEventHandler
        
        Public Event tbContactsRowChanged As tbContactsRowChangeEventHandler
        
        Public Event tbContactsRowDeleting As tbContactsRowChangeEventHandler
        
        Public Event tbContactsRowDeleted As tbContactsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbContactsRow(ByVal row As tbContactsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbContactsRow(ByVal fstGroupCode As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fdtBirthDate As Date, ByVal fblSendBirthdaySMS As Boolean, ByVal fstVar1 As String, ByVal fstVar2 As String, ByVal fstVar3 As String, ByVal fstVar4 As String, ByVal fstVar5 As String, ByVal fdtLastBirthdaySMS As Date) As tbContactsRow
            Dim rowtbContactsRow As tbContactsRow = CType(Me.NewRow,tbContactsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS}
            rowtbContactsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbContactsRow)
            Return rowtbContactsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfinContactID(ByVal finContactID As Integer) As tbContactsRow
            Return CType(Me.Rows.Find(New Object() {finContactID}),tbContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbContactsDataTable = CType(MyBase.Clone,tbContactsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbContactsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinContactID = MyBase.Columns("finContactID")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfdtBirthDate = MyBase.Columns("fdtBirthDate")
            Me.columnfblSendBirthdaySMS = MyBase.Columns("fblSendBirthdaySMS")
            Me.columnfstVar1 = MyBase.Columns("fstVar1")
            Me.columnfstVar2 = MyBase.Columns("fstVar2")
            Me.columnfstVar3 = MyBase.Columns("fstVar3")
            Me.columnfstVar4 = MyBase.Columns("fstVar4")
            Me.columnfstVar5 = MyBase.Columns("fstVar5")
            Me.columnfdtLastBirthdaySMS = MyBase.Columns("fdtLastBirthdaySMS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinContactID = New Global.System.Data.DataColumn("finContactID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinContactID)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfdtBirthDate = New Global.System.Data.DataColumn("fdtBirthDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtBirthDate)
            Me.columnfblSendBirthdaySMS = New Global.System.Data.DataColumn("fblSendBirthdaySMS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblSendBirthdaySMS)
            Me.columnfstVar1 = New Global.System.Data.DataColumn("fstVar1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar1)
            Me.columnfstVar2 = New Global.System.Data.DataColumn("fstVar2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar2)
            Me.columnfstVar3 = New Global.System.Data.DataColumn("fstVar3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar3)
            Me.columnfstVar4 = New Global.System.Data.DataColumn("fstVar4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar4)
            Me.columnfstVar5 = New Global.System.Data.DataColumn("fstVar5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar5)
            Me.columnfdtLastBirthdaySMS = New Global.System.Data.DataColumn("fdtLastBirthdaySMS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtLastBirthdaySMS)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfinContactID}, true))
            Me.columnfinContactID.AutoIncrement = true
            Me.columnfinContactID.AutoIncrementSeed = -1
            Me.columnfinContactID.AutoIncrementStep = -1
            Me.columnfinContactID.AllowDBNull = false
            Me.columnfinContactID.Unique = true
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMobileNo.MaxLength = 15
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstVar1.MaxLength = 50
            Me.columnfstVar2.MaxLength = 50
            Me.columnfstVar3.MaxLength = 50
            Me.columnfstVar4.MaxLength = 50
            Me.columnfstVar5.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbContactsRow() As tbContactsRow
            Return CType(Me.NewRow,tbContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbContactsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbContactsRowChanged(Me, New tbContactsRowChangeEvent(CType(e.Row,tbContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbContactsRowChanging(Me, New tbContactsRowChangeEvent(CType(e.Row,tbContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbContactsRowDeleted(Me, New tbContactsRowChangeEvent(CType(e.Row,tbContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbContactsRowDeleting(Me, New tbContactsRowChangeEvent(CType(e.Row,tbContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbContactsRow(ByVal row As tbContactsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsGroupsContacts = New dsGroupsContacts
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbContactsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class trGroupMembersTempDataTable
        Inherits Global.System.Data.TypedTableBase(Of trGroupMembersTempRow)
        
        Private columnfinRecID As Global.System.Data.DataColumn
        
        Private columnfblSelect As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "trGroupMembersTemp"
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
        Public ReadOnly Property finRecIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinRecID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblSelectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblSelect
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As trGroupMembersTempRow
            Get
                Return CType(Me.Rows(index),trGroupMembersTempRow)
            End Get
        End Property
        
        Public Event trGroupMembersTempRowChanging As trGroupMembersTempRowChangeEventHandler
        
        Public Event trGroupMembersTempRowChanged As trGroupMembersTempRowChangeEventHandler
        
        Public Event trGroupMembersTempRowDeleting As trGroupMembersTempRowChangeEventHandler
        
        Public Event trGroupMembersTempRowDeleted As trGroupMembersTempRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtrGroupMembersTempRow(ByVal row As trGroupMembersTempRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtrGroupMembersTempRow(ByVal fblSelect As Boolean, ByVal fstGroupCode As String, ByVal fstMobileNo As String, ByVal fstContactName As String) As trGroupMembersTempRow
            Dim rowtrGroupMembersTempRow As trGroupMembersTempRow = CType(Me.NewRow,trGroupMembersTempRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fblSelect, fstGroupCode, fstMobileNo, fstContactName}
            rowtrGroupMembersTempRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtrGroupMembersTempRow)
            Return rowtrGroupMembersTempRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfinRecID(ByVal finRecID As Integer) As trGroupMembersTempRow
            Return CType(Me.Rows.Find(New Object() {finRecID}),trGroupMembersTempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As trGroupMembersTempDataTable = CType(MyBase.Clone,trGroupMembersTempDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New trGroupMembersTempDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinRecID = MyBase.Columns("finRecID")
            Me.columnfblSelect = MyBase.Columns("fblSelect")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinRecID = New Global.System.Data.DataColumn("finRecID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinRecID)
            Me.columnfblSelect = New Global.System.Data.DataColumn("fblSelect", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblSelect)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfinRecID}, true))
            Me.columnfinRecID.AutoIncrement = true
            Me.columnfinRecID.AutoIncrementSeed = -1
            Me.columnfinRecID.AutoIncrementStep = -1
            Me.columnfinRecID.AllowDBNull = false
            Me.columnfinRecID.Unique = true
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMobileNo.MaxLength = 20
            Me.columnfstContactName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtrGroupMembersTempRow() As trGroupMembersTempRow
            Return CType(Me.NewRow,trGroupMembersTempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New trGroupMembersTempRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(trGroupMembersTempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent trGroupMembersTempRowChanged(Me, New trGroupMembersTempRowChangeEvent(CType(e.Row,trGroupMembersTempRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent trGroupMembersTempRowChanging(Me, New trGroupMembersTempRowChangeEvent(CType(e.Row,trGroupMembersTempRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent trGroupMembersTempRowDeleted(Me, New trGroupMembersTempRowChangeEvent(CType(e.Row,trGroupMembersTempRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent trGroupMembersTempRowDeleting(Me, New trGroupMembersTempRowChangeEvent(CType(e.Row,trGroupMembersTempRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetrGroupMembersTempRow(ByVal row As trGroupMembersTempRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsGroupsContacts = New dsGroupsContacts
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "trGroupMembersTempDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbContactsUnsubDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbContactsUnsubRow)
        
        Private columnfinContactID As Global.System.Data.DataColumn
        
        Private columnfstGroupCode As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        Private columnfstContactName As Global.System.Data.DataColumn
        
        Private columnfdtBirthDate As Global.System.Data.DataColumn
        
        Private columnfblSendBirthdaySMS As Global.System.Data.DataColumn
        
        Private columnfstVar1 As Global.System.Data.DataColumn
        
        Private columnfstVar2 As Global.System.Data.DataColumn
        
        Private columnfstVar3 As Global.System.Data.DataColumn
        
        Private columnfstVar4 As Global.System.Data.DataColumn
        
        Private columnfstVar5 As Global.System.Data.DataColumn
        
        Private columnfdtLastBirthdaySMS As Global.System.Data.DataColumn
        
        Private columnfdtUnsubDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbContactsUnsub"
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
        Public ReadOnly Property finContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfinContactID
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
        Public ReadOnly Property fdtBirthDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtBirthDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fblSendBirthdaySMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfblSendBirthdaySMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstVar5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstVar5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtLastBirthdaySMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtLastBirthdaySMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fdtUnsubDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfdtUnsubDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbContactsUnsubRow
            Get
                Return CType(Me.Rows(index),tbContactsUnsubRow)
            End Get
        End Property
        
        Public Event tbContactsUnsubRowChanging As tbContactsUnsubRowChangeEventHandler
        
        Public Event tbContactsUnsubRowChanged As tbContactsUnsubRowChangeEventHandler
        
        Public Event tbContactsUnsubRowDeleting As tbContactsUnsubRowChangeEventHandler
        
        Public Event tbContactsUnsubRowDeleted As tbContactsUnsubRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbContactsUnsubRow(ByVal row As tbContactsUnsubRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbContactsUnsubRow(ByVal fstGroupCode As String, ByVal fstMobileNo As String, ByVal fstContactName As String, ByVal fdtBirthDate As Date, ByVal fblSendBirthdaySMS As Boolean, ByVal fstVar1 As String, ByVal fstVar2 As String, ByVal fstVar3 As String, ByVal fstVar4 As String, ByVal fstVar5 As String, ByVal fdtLastBirthdaySMS As Date, ByVal fdtUnsubDate As Date) As tbContactsUnsubRow
            Dim rowtbContactsUnsubRow As tbContactsUnsubRow = CType(Me.NewRow,tbContactsUnsubRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, fstGroupCode, fstMobileNo, fstContactName, fdtBirthDate, fblSendBirthdaySMS, fstVar1, fstVar2, fstVar3, fstVar4, fstVar5, fdtLastBirthdaySMS, fdtUnsubDate}
            rowtbContactsUnsubRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbContactsUnsubRow)
            Return rowtbContactsUnsubRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfinContactID(ByVal finContactID As Integer) As tbContactsUnsubRow
            Return CType(Me.Rows.Find(New Object() {finContactID}),tbContactsUnsubRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbContactsUnsubDataTable = CType(MyBase.Clone,tbContactsUnsubDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbContactsUnsubDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfinContactID = MyBase.Columns("finContactID")
            Me.columnfstGroupCode = MyBase.Columns("fstGroupCode")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
            Me.columnfstContactName = MyBase.Columns("fstContactName")
            Me.columnfdtBirthDate = MyBase.Columns("fdtBirthDate")
            Me.columnfblSendBirthdaySMS = MyBase.Columns("fblSendBirthdaySMS")
            Me.columnfstVar1 = MyBase.Columns("fstVar1")
            Me.columnfstVar2 = MyBase.Columns("fstVar2")
            Me.columnfstVar3 = MyBase.Columns("fstVar3")
            Me.columnfstVar4 = MyBase.Columns("fstVar4")
            Me.columnfstVar5 = MyBase.Columns("fstVar5")
            Me.columnfdtLastBirthdaySMS = MyBase.Columns("fdtLastBirthdaySMS")
            Me.columnfdtUnsubDate = MyBase.Columns("fdtUnsubDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfinContactID = New Global.System.Data.DataColumn("finContactID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfinContactID)
            Me.columnfstGroupCode = New Global.System.Data.DataColumn("fstGroupCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstGroupCode)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.columnfstContactName = New Global.System.Data.DataColumn("fstContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstContactName)
            Me.columnfdtBirthDate = New Global.System.Data.DataColumn("fdtBirthDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtBirthDate)
            Me.columnfblSendBirthdaySMS = New Global.System.Data.DataColumn("fblSendBirthdaySMS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfblSendBirthdaySMS)
            Me.columnfstVar1 = New Global.System.Data.DataColumn("fstVar1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar1)
            Me.columnfstVar2 = New Global.System.Data.DataColumn("fstVar2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar2)
            Me.columnfstVar3 = New Global.System.Data.DataColumn("fstVar3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar3)
            Me.columnfstVar4 = New Global.System.Data.DataColumn("fstVar4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar4)
            Me.columnfstVar5 = New Global.System.Data.DataColumn("fstVar5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstVar5)
            Me.columnfdtLastBirthdaySMS = New Global.System.Data.DataColumn("fdtLastBirthdaySMS", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtLastBirthdaySMS)
            Me.columnfdtUnsubDate = New Global.System.Data.DataColumn("fdtUnsubDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfdtUnsubDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfinContactID}, true))
            Me.columnfinContactID.AutoIncrement = true
            Me.columnfinContactID.AutoIncrementSeed = -1
            Me.columnfinContactID.AutoIncrementStep = -1
            Me.columnfinContactID.AllowDBNull = false
            Me.columnfinContactID.Unique = true
            Me.columnfstGroupCode.MaxLength = 30
            Me.columnfstMobileNo.MaxLength = 15
            Me.columnfstContactName.MaxLength = 50
            Me.columnfstVar1.MaxLength = 50
            Me.columnfstVar2.MaxLength = 50
            Me.columnfstVar3.MaxLength = 50
            Me.columnfstVar4.MaxLength = 50
            Me.columnfstVar5.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbContactsUnsubRow() As tbContactsUnsubRow
            Return CType(Me.NewRow,tbContactsUnsubRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbContactsUnsubRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbContactsUnsubRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbContactsUnsubRowChanged(Me, New tbContactsUnsubRowChangeEvent(CType(e.Row,tbContactsUnsubRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbContactsUnsubRowChanging(Me, New tbContactsUnsubRowChangeEvent(CType(e.Row,tbContactsUnsubRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbContactsUnsubRowDeleted(Me, New tbContactsUnsubRowChangeEvent(CType(e.Row,tbContactsUnsubRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbContactsUnsubRowDeleting(Me, New tbContactsUnsubRowChangeEvent(CType(e.Row,tbContactsUnsubRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbContactsUnsubRow(ByVal row As tbContactsUnsubRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsGroupsContacts = New dsGroupsContacts
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbContactsUnsubDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbInternalContactsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbInternalContactsRow)
        
        Private columnfstID As Global.System.Data.DataColumn
        
        Private columnfstName As Global.System.Data.DataColumn
        
        Private columnfstAddress As Global.System.Data.DataColumn
        
        Private columnfstMobileNo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbInternalContacts"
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
        Public ReadOnly Property fstIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fstMobileNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfstMobileNo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbInternalContactsRow
            Get
                Return CType(Me.Rows(index),tbInternalContactsRow)
            End Get
        End Property
        
        Public Event tbInternalContactsRowChanging As tbInternalContactsRowChangeEventHandler
        
        Public Event tbInternalContactsRowChanged As tbInternalContactsRowChangeEventHandler
        
        Public Event tbInternalContactsRowDeleting As tbInternalContactsRowChangeEventHandler
        
        Public Event tbInternalContactsRowDeleted As tbInternalContactsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbInternalContactsRow(ByVal row As tbInternalContactsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbInternalContactsRow(ByVal fstID As String, ByVal fstName As String, ByVal fstAddress As String, ByVal fstMobileNo As String) As tbInternalContactsRow
            Dim rowtbInternalContactsRow As tbInternalContactsRow = CType(Me.NewRow,tbInternalContactsRow)
            Dim columnValuesArray() As Object = New Object() {fstID, fstName, fstAddress, fstMobileNo}
            rowtbInternalContactsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbInternalContactsRow)
            Return rowtbInternalContactsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfstID(ByVal fstID As String) As tbInternalContactsRow
            Return CType(Me.Rows.Find(New Object() {fstID}),tbInternalContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbInternalContactsDataTable = CType(MyBase.Clone,tbInternalContactsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbInternalContactsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfstID = MyBase.Columns("fstID")
            Me.columnfstName = MyBase.Columns("fstName")
            Me.columnfstAddress = MyBase.Columns("fstAddress")
            Me.columnfstMobileNo = MyBase.Columns("fstMobileNo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfstID = New Global.System.Data.DataColumn("fstID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstID)
            Me.columnfstName = New Global.System.Data.DataColumn("fstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstName)
            Me.columnfstAddress = New Global.System.Data.DataColumn("fstAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstAddress)
            Me.columnfstMobileNo = New Global.System.Data.DataColumn("fstMobileNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfstMobileNo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfstID}, true))
            Me.columnfstID.AllowDBNull = false
            Me.columnfstID.Unique = true
            Me.columnfstID.MaxLength = 20
            Me.columnfstName.MaxLength = 100
            Me.columnfstAddress.MaxLength = 536870910
            Me.columnfstMobileNo.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbInternalContactsRow() As tbInternalContactsRow
            Return CType(Me.NewRow,tbInternalContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbInternalContactsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbInternalContactsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbInternalContactsRowChanged(Me, New tbInternalContactsRowChangeEvent(CType(e.Row,tbInternalContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbInternalContactsRowChanging(Me, New tbInternalContactsRowChangeEvent(CType(e.Row,tbInternalContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbInternalContactsRowDeleted(Me, New tbInternalContactsRowChangeEvent(CType(e.Row,tbInternalContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbInternalContactsRowDeleting(Me, New tbInternalContactsRowChangeEvent(CType(e.Row,tbInternalContactsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbInternalContactsRow(ByVal row As tbInternalContactsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsGroupsContacts = New dsGroupsContacts
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbInternalContactsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class tbGroupsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbGroups As tbGroupsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbGroups = CType(Me.Table,tbGroupsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Return CType(Me(Me.tabletbGroups.fstGroupCodeColumn),String)
            End Get
            Set
                Me(Me.tabletbGroups.fstGroupCodeColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbContactsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbContacts As tbContactsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbContacts = CType(Me.Table,tbContactsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finContactID() As Integer
            Get
                Return CType(Me(Me.tabletbContacts.finContactIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbContacts.finContactIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtBirthDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fdtBirthDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtBirthDate' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fdtBirthDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblSendBirthdaySMS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fblSendBirthdaySMSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblSendBirthdaySMS' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fblSendBirthdaySMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstVar1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar1' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstVar1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstVar2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar2' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstVar2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstVar3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar3' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstVar3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstVar4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar4' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstVar4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fstVar5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar5' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fstVar5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtLastBirthdaySMS() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbContacts.fdtLastBirthdaySMSColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtLastBirthdaySMS' in table 'tbContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContacts.fdtLastBirthdaySMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tabletbContacts.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tabletbContacts.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tabletbContacts.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtBirthDateNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fdtBirthDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtBirthDateNull()
            Me(Me.tabletbContacts.fdtBirthDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblSendBirthdaySMSNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fblSendBirthdaySMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblSendBirthdaySMSNull()
            Me(Me.tabletbContacts.fblSendBirthdaySMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar1Null() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstVar1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar1Null()
            Me(Me.tabletbContacts.fstVar1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar2Null() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstVar2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar2Null()
            Me(Me.tabletbContacts.fstVar2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar3Null() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstVar3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar3Null()
            Me(Me.tabletbContacts.fstVar3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar4Null() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstVar4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar4Null()
            Me(Me.tabletbContacts.fstVar4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar5Null() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fstVar5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar5Null()
            Me(Me.tabletbContacts.fstVar5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtLastBirthdaySMSNull() As Boolean
            Return Me.IsNull(Me.tabletbContacts.fdtLastBirthdaySMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtLastBirthdaySMSNull()
            Me(Me.tabletbContacts.fdtLastBirthdaySMSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class trGroupMembersTempRow
        Inherits Global.System.Data.DataRow
        
        Private tabletrGroupMembersTemp As trGroupMembersTempDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletrGroupMembersTemp = CType(Me.Table,trGroupMembersTempDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finRecID() As Integer
            Get
                Return CType(Me(Me.tabletrGroupMembersTemp.finRecIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletrGroupMembersTemp.finRecIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblSelect() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletrGroupMembersTemp.fblSelectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblSelect' in table 'trGroupMembersTemp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrGroupMembersTemp.fblSelectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrGroupMembersTemp.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'trGroupMembersTemp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrGroupMembersTemp.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrGroupMembersTemp.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'trGroupMembersTemp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrGroupMembersTemp.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletrGroupMembersTemp.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'trGroupMembersTemp' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletrGroupMembersTemp.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblSelectNull() As Boolean
            Return Me.IsNull(Me.tabletrGroupMembersTemp.fblSelectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblSelectNull()
            Me(Me.tabletrGroupMembersTemp.fblSelectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tabletrGroupMembersTemp.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tabletrGroupMembersTemp.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tabletrGroupMembersTemp.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tabletrGroupMembersTemp.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tabletrGroupMembersTemp.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tabletrGroupMembersTemp.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbContactsUnsubRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbContactsUnsub As tbContactsUnsubDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbContactsUnsub = CType(Me.Table,tbContactsUnsubDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property finContactID() As Integer
            Get
                Return CType(Me(Me.tabletbContactsUnsub.finContactIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbContactsUnsub.finContactIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstGroupCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstGroupCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstGroupCode' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstGroupCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstContactName' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtBirthDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fdtBirthDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtBirthDate' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fdtBirthDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fblSendBirthdaySMS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fblSendBirthdaySMSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fblSendBirthdaySMS' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fblSendBirthdaySMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstVar1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar1' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstVar1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstVar2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar2' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstVar2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstVar3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar3' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstVar3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstVar4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar4' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstVar4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstVar5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fstVar5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstVar5' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fstVar5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtLastBirthdaySMS() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fdtLastBirthdaySMSColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtLastBirthdaySMS' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fdtLastBirthdaySMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fdtUnsubDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbContactsUnsub.fdtUnsubDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fdtUnsubDate' in table 'tbContactsUnsub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbContactsUnsub.fdtUnsubDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstGroupCodeNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstGroupCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstGroupCodeNull()
            Me(Me.tabletbContactsUnsub.fstGroupCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tabletbContactsUnsub.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstContactNameNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstContactNameNull()
            Me(Me.tabletbContactsUnsub.fstContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtBirthDateNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fdtBirthDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtBirthDateNull()
            Me(Me.tabletbContactsUnsub.fdtBirthDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfblSendBirthdaySMSNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fblSendBirthdaySMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfblSendBirthdaySMSNull()
            Me(Me.tabletbContactsUnsub.fblSendBirthdaySMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar1Null() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstVar1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar1Null()
            Me(Me.tabletbContactsUnsub.fstVar1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar2Null() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstVar2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar2Null()
            Me(Me.tabletbContactsUnsub.fstVar2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar3Null() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstVar3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar3Null()
            Me(Me.tabletbContactsUnsub.fstVar3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar4Null() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstVar4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar4Null()
            Me(Me.tabletbContactsUnsub.fstVar4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstVar5Null() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fstVar5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstVar5Null()
            Me(Me.tabletbContactsUnsub.fstVar5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtLastBirthdaySMSNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fdtLastBirthdaySMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtLastBirthdaySMSNull()
            Me(Me.tabletbContactsUnsub.fdtLastBirthdaySMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfdtUnsubDateNull() As Boolean
            Return Me.IsNull(Me.tabletbContactsUnsub.fdtUnsubDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfdtUnsubDateNull()
            Me(Me.tabletbContactsUnsub.fdtUnsubDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbInternalContactsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbInternalContacts As tbInternalContactsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbInternalContacts = CType(Me.Table,tbInternalContactsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstID() As String
            Get
                Return CType(Me(Me.tabletbInternalContacts.fstIDColumn),String)
            End Get
            Set
                Me(Me.tabletbInternalContacts.fstIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbInternalContacts.fstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstName' in table 'tbInternalContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbInternalContacts.fstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbInternalContacts.fstAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstAddress' in table 'tbInternalContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbInternalContacts.fstAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fstMobileNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbInternalContacts.fstMobileNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fstMobileNo' in table 'tbInternalContacts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbInternalContacts.fstMobileNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstNameNull() As Boolean
            Return Me.IsNull(Me.tabletbInternalContacts.fstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstNameNull()
            Me(Me.tabletbInternalContacts.fstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstAddressNull() As Boolean
            Return Me.IsNull(Me.tabletbInternalContacts.fstAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstAddressNull()
            Me(Me.tabletbInternalContacts.fstAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfstMobileNoNull() As Boolean
            Return Me.IsNull(Me.tabletbInternalContacts.fstMobileNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfstMobileNoNull()
            Me(Me.tabletbInternalContacts.fstMobileNoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbGroupsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbGroupsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbGroupsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbGroupsRow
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
    Public Class tbContactsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbContactsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbContactsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbContactsRow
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
    Public Class trGroupMembersTempRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As trGroupMembersTempRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As trGroupMembersTempRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As trGroupMembersTempRow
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
    Public Class tbContactsUnsubRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbContactsUnsubRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbContactsUnsubRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbContactsUnsubRow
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
    Public Class tbInternalContactsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbInternalContactsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbInternalContactsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbInternalContactsRow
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
