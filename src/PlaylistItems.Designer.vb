Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("PlaylistItems"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class PlaylistItems
    Inherits Global.System.Data.DataSet
    
    Private tablexmodPlaylistArchive As xmodPlaylistArchiveDataTable
    
    Private tablexmodPlaylistItems As xmodPlaylistItemsDataTable
    
    Private tablexmodChannels As xmodChannelsDataTable
    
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
            If (Not (ds.Tables("xmodPlaylistArchive")) Is Nothing) Then
                MyBase.Tables.Add(New xmodPlaylistArchiveDataTable(ds.Tables("xmodPlaylistArchive")))
            End If
            If (Not (ds.Tables("xmodPlaylistItems")) Is Nothing) Then
                MyBase.Tables.Add(New xmodPlaylistItemsDataTable(ds.Tables("xmodPlaylistItems")))
            End If
            If (Not (ds.Tables("xmodChannels")) Is Nothing) Then
                MyBase.Tables.Add(New xmodChannelsDataTable(ds.Tables("xmodChannels")))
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
    Public ReadOnly Property xmodPlaylistArchive() As xmodPlaylistArchiveDataTable
        Get
            Return Me.tablexmodPlaylistArchive
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property xmodPlaylistItems() As xmodPlaylistItemsDataTable
        Get
            Return Me.tablexmodPlaylistItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property xmodChannels() As xmodChannelsDataTable
        Get
            Return Me.tablexmodChannels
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
        Dim cln As PlaylistItems = CType(MyBase.Clone,PlaylistItems)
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
            If (Not (ds.Tables("xmodPlaylistArchive")) Is Nothing) Then
                MyBase.Tables.Add(New xmodPlaylistArchiveDataTable(ds.Tables("xmodPlaylistArchive")))
            End If
            If (Not (ds.Tables("xmodPlaylistItems")) Is Nothing) Then
                MyBase.Tables.Add(New xmodPlaylistItemsDataTable(ds.Tables("xmodPlaylistItems")))
            End If
            If (Not (ds.Tables("xmodChannels")) Is Nothing) Then
                MyBase.Tables.Add(New xmodChannelsDataTable(ds.Tables("xmodChannels")))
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
        Me.tablexmodPlaylistArchive = CType(MyBase.Tables("xmodPlaylistArchive"),xmodPlaylistArchiveDataTable)
        If (initTable = true) Then
            If (Not (Me.tablexmodPlaylistArchive) Is Nothing) Then
                Me.tablexmodPlaylistArchive.InitVars
            End If
        End If
        Me.tablexmodPlaylistItems = CType(MyBase.Tables("xmodPlaylistItems"),xmodPlaylistItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablexmodPlaylistItems) Is Nothing) Then
                Me.tablexmodPlaylistItems.InitVars
            End If
        End If
        Me.tablexmodChannels = CType(MyBase.Tables("xmodChannels"),xmodChannelsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablexmodChannels) Is Nothing) Then
                Me.tablexmodChannels.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "PlaylistItems"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PlaylistItems.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablexmodPlaylistArchive = New xmodPlaylistArchiveDataTable()
        MyBase.Tables.Add(Me.tablexmodPlaylistArchive)
        Me.tablexmodPlaylistItems = New xmodPlaylistItemsDataTable()
        MyBase.Tables.Add(Me.tablexmodPlaylistItems)
        Me.tablexmodChannels = New xmodChannelsDataTable()
        MyBase.Tables.Add(Me.tablexmodChannels)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializexmodPlaylistArchive() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializexmodPlaylistItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializexmodChannels() As Boolean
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
        Dim ds As PlaylistItems = New PlaylistItems()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub xmodChannelsRowChangeEventHandler(ByVal sender As Object, ByVal e As xmodChannelsRowChangeEvent)
    
    Public Delegate Sub xmodPlaylistArchiveRowChangeEventHandler(ByVal sender As Object, ByVal e As xmodPlaylistArchiveRowChangeEvent)
    
    Public Delegate Sub xmodPlaylistItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As xmodPlaylistItemsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class xmodPlaylistArchiveDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnARCHIVE_ID As Global.System.Data.DataColumn
        
        Private columnLOGIN_ID As Global.System.Data.DataColumn
        
        Private columnPLAYLIST_NAME As Global.System.Data.DataColumn
        
        Private columnCHANNEL_ID As Global.System.Data.DataColumn
        
        Private columnSTART_TIME As Global.System.Data.DataColumn
        
        Private columnDURATION As Global.System.Data.DataColumn
        
        Private columnEXPIRED As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "xmodPlaylistArchive"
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
        Public ReadOnly Property ARCHIVE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnARCHIVE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LOGIN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLOGIN_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLAYLIST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLAYLIST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CHANNEL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHANNEL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property START_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTART_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DURATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDURATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EXPIREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXPIRED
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As xmodPlaylistArchiveRow
            Get
                Return CType(Me.Rows(index),xmodPlaylistArchiveRow)
            End Get
        End Property
        
        Public Event xmodPlaylistArchiveRowChanging As xmodPlaylistArchiveRowChangeEventHandler
        
        Public Event xmodPlaylistArchiveRowChanged As xmodPlaylistArchiveRowChangeEventHandler
        
        Public Event xmodPlaylistArchiveRowDeleting As xmodPlaylistArchiveRowChangeEventHandler
        
        Public Event xmodPlaylistArchiveRowDeleted As xmodPlaylistArchiveRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddxmodPlaylistArchiveRow(ByVal row As xmodPlaylistArchiveRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddxmodPlaylistArchiveRow(ByVal LOGIN_ID As String, ByVal PLAYLIST_NAME As String, ByVal CHANNEL_ID As Short, ByVal START_TIME As Date, ByVal DURATION As Short, ByVal EXPIRED As Byte) As xmodPlaylistArchiveRow
            Dim rowxmodPlaylistArchiveRow As xmodPlaylistArchiveRow = CType(Me.NewRow,xmodPlaylistArchiveRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LOGIN_ID, PLAYLIST_NAME, CHANNEL_ID, START_TIME, DURATION, EXPIRED}
            rowxmodPlaylistArchiveRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowxmodPlaylistArchiveRow)
            Return rowxmodPlaylistArchiveRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByARCHIVE_ID(ByVal ARCHIVE_ID As Integer) As xmodPlaylistArchiveRow
            Return CType(Me.Rows.Find(New Object() {ARCHIVE_ID}),xmodPlaylistArchiveRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As xmodPlaylistArchiveDataTable = CType(MyBase.Clone,xmodPlaylistArchiveDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New xmodPlaylistArchiveDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnARCHIVE_ID = MyBase.Columns("ARCHIVE_ID")
            Me.columnLOGIN_ID = MyBase.Columns("LOGIN_ID")
            Me.columnPLAYLIST_NAME = MyBase.Columns("PLAYLIST_NAME")
            Me.columnCHANNEL_ID = MyBase.Columns("CHANNEL_ID")
            Me.columnSTART_TIME = MyBase.Columns("START_TIME")
            Me.columnDURATION = MyBase.Columns("DURATION")
            Me.columnEXPIRED = MyBase.Columns("EXPIRED")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnARCHIVE_ID = New Global.System.Data.DataColumn("ARCHIVE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARCHIVE_ID)
            Me.columnLOGIN_ID = New Global.System.Data.DataColumn("LOGIN_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLOGIN_ID)
            Me.columnPLAYLIST_NAME = New Global.System.Data.DataColumn("PLAYLIST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAYLIST_NAME)
            Me.columnCHANNEL_ID = New Global.System.Data.DataColumn("CHANNEL_ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANNEL_ID)
            Me.columnSTART_TIME = New Global.System.Data.DataColumn("START_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTART_TIME)
            Me.columnDURATION = New Global.System.Data.DataColumn("DURATION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDURATION)
            Me.columnEXPIRED = New Global.System.Data.DataColumn("EXPIRED", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXPIRED)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnARCHIVE_ID}, true))
            Me.columnARCHIVE_ID.AutoIncrement = true
            Me.columnARCHIVE_ID.AllowDBNull = false
            Me.columnARCHIVE_ID.Unique = true
            Me.columnLOGIN_ID.MaxLength = 255
            Me.columnPLAYLIST_NAME.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewxmodPlaylistArchiveRow() As xmodPlaylistArchiveRow
            Return CType(Me.NewRow,xmodPlaylistArchiveRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New xmodPlaylistArchiveRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(xmodPlaylistArchiveRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent xmodPlaylistArchiveRowChanged(Me, New xmodPlaylistArchiveRowChangeEvent(CType(e.Row,xmodPlaylistArchiveRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent xmodPlaylistArchiveRowChanging(Me, New xmodPlaylistArchiveRowChangeEvent(CType(e.Row,xmodPlaylistArchiveRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent xmodPlaylistArchiveRowDeleted(Me, New xmodPlaylistArchiveRowChangeEvent(CType(e.Row,xmodPlaylistArchiveRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent xmodPlaylistArchiveRowDeleting(Me, New xmodPlaylistArchiveRowChangeEvent(CType(e.Row,xmodPlaylistArchiveRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovexmodPlaylistArchiveRow(ByVal row As xmodPlaylistArchiveRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PlaylistItems = New PlaylistItems()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "xmodPlaylistArchiveDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class xmodPlaylistItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnITEM_ID As Global.System.Data.DataColumn
        
        Private columnARCHIVE_ID As Global.System.Data.DataColumn
        
        Private columnARTIST_NAME As Global.System.Data.DataColumn
        
        Private columnSONG_TITLE As Global.System.Data.DataColumn
        
        Private columnALBUM_TITLE As Global.System.Data.DataColumn
        
        Private columnPLAYBACK_TIME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "xmodPlaylistItems"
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
        Public ReadOnly Property ITEM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITEM_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ARCHIVE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnARCHIVE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ARTIST_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnARTIST_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SONG_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSONG_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ALBUM_TITLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALBUM_TITLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PLAYBACK_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLAYBACK_TIME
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As xmodPlaylistItemsRow
            Get
                Return CType(Me.Rows(index),xmodPlaylistItemsRow)
            End Get
        End Property
        
        Public Event xmodPlaylistItemsRowChanging As xmodPlaylistItemsRowChangeEventHandler
        
        Public Event xmodPlaylistItemsRowChanged As xmodPlaylistItemsRowChangeEventHandler
        
        Public Event xmodPlaylistItemsRowDeleting As xmodPlaylistItemsRowChangeEventHandler
        
        Public Event xmodPlaylistItemsRowDeleted As xmodPlaylistItemsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddxmodPlaylistItemsRow(ByVal row As xmodPlaylistItemsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddxmodPlaylistItemsRow(ByVal ARCHIVE_ID As Integer, ByVal ARTIST_NAME As String, ByVal SONG_TITLE As String, ByVal ALBUM_TITLE As String, ByVal PLAYBACK_TIME As Date) As xmodPlaylistItemsRow
            Dim rowxmodPlaylistItemsRow As xmodPlaylistItemsRow = CType(Me.NewRow,xmodPlaylistItemsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ARCHIVE_ID, ARTIST_NAME, SONG_TITLE, ALBUM_TITLE, PLAYBACK_TIME}
            rowxmodPlaylistItemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowxmodPlaylistItemsRow)
            Return rowxmodPlaylistItemsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByITEM_ID(ByVal ITEM_ID As Integer) As xmodPlaylistItemsRow
            Return CType(Me.Rows.Find(New Object() {ITEM_ID}),xmodPlaylistItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As xmodPlaylistItemsDataTable = CType(MyBase.Clone,xmodPlaylistItemsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New xmodPlaylistItemsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnITEM_ID = MyBase.Columns("ITEM_ID")
            Me.columnARCHIVE_ID = MyBase.Columns("ARCHIVE_ID")
            Me.columnARTIST_NAME = MyBase.Columns("ARTIST_NAME")
            Me.columnSONG_TITLE = MyBase.Columns("SONG_TITLE")
            Me.columnALBUM_TITLE = MyBase.Columns("ALBUM_TITLE")
            Me.columnPLAYBACK_TIME = MyBase.Columns("PLAYBACK_TIME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnITEM_ID = New Global.System.Data.DataColumn("ITEM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITEM_ID)
            Me.columnARCHIVE_ID = New Global.System.Data.DataColumn("ARCHIVE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARCHIVE_ID)
            Me.columnARTIST_NAME = New Global.System.Data.DataColumn("ARTIST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARTIST_NAME)
            Me.columnSONG_TITLE = New Global.System.Data.DataColumn("SONG_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSONG_TITLE)
            Me.columnALBUM_TITLE = New Global.System.Data.DataColumn("ALBUM_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALBUM_TITLE)
            Me.columnPLAYBACK_TIME = New Global.System.Data.DataColumn("PLAYBACK_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLAYBACK_TIME)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnITEM_ID}, true))
            Me.columnITEM_ID.AutoIncrement = true
            Me.columnITEM_ID.AllowDBNull = false
            Me.columnITEM_ID.Unique = true
            Me.columnARTIST_NAME.MaxLength = 255
            Me.columnSONG_TITLE.MaxLength = 255
            Me.columnALBUM_TITLE.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewxmodPlaylistItemsRow() As xmodPlaylistItemsRow
            Return CType(Me.NewRow,xmodPlaylistItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New xmodPlaylistItemsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(xmodPlaylistItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent xmodPlaylistItemsRowChanged(Me, New xmodPlaylistItemsRowChangeEvent(CType(e.Row,xmodPlaylistItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent xmodPlaylistItemsRowChanging(Me, New xmodPlaylistItemsRowChangeEvent(CType(e.Row,xmodPlaylistItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent xmodPlaylistItemsRowDeleted(Me, New xmodPlaylistItemsRowChangeEvent(CType(e.Row,xmodPlaylistItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent xmodPlaylistItemsRowDeleting(Me, New xmodPlaylistItemsRowChangeEvent(CType(e.Row,xmodPlaylistItemsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovexmodPlaylistItemsRow(ByVal row As xmodPlaylistItemsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PlaylistItems = New PlaylistItems()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "xmodPlaylistItemsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class xmodChannelsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCHANNEL_ID As Global.System.Data.DataColumn
        
        Private columnCHANNEL_NAME As Global.System.Data.DataColumn
        
        Private columnCHANNEL_DESCRIPTION As Global.System.Data.DataColumn
        
        Private columnCATEGORY_ID As Global.System.Data.DataColumn
        
        Private columnEMAIL_ADDRESS As Global.System.Data.DataColumn
        
        Private columnXL_CHANNEL As Global.System.Data.DataColumn
        
        Private columnEMAIL_LAST_UPDATED As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "xmodChannels"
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
        Public ReadOnly Property CHANNEL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHANNEL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CHANNEL_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHANNEL_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CHANNEL_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHANNEL_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CATEGORY_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCATEGORY_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EMAIL_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMAIL_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XL_CHANNELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXL_CHANNEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EMAIL_LAST_UPDATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMAIL_LAST_UPDATED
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As xmodChannelsRow
            Get
                Return CType(Me.Rows(index),xmodChannelsRow)
            End Get
        End Property
        
        Public Event xmodChannelsRowChanging As xmodChannelsRowChangeEventHandler
        
        Public Event xmodChannelsRowChanged As xmodChannelsRowChangeEventHandler
        
        Public Event xmodChannelsRowDeleting As xmodChannelsRowChangeEventHandler
        
        Public Event xmodChannelsRowDeleted As xmodChannelsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddxmodChannelsRow(ByVal row As xmodChannelsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddxmodChannelsRow(ByVal CHANNEL_ID As Integer, ByVal CHANNEL_NAME As String, ByVal CHANNEL_DESCRIPTION As String, ByVal CATEGORY_ID As Integer, ByVal EMAIL_ADDRESS As String, ByVal XL_CHANNEL As Byte, ByVal EMAIL_LAST_UPDATED As Date) As xmodChannelsRow
            Dim rowxmodChannelsRow As xmodChannelsRow = CType(Me.NewRow,xmodChannelsRow)
            Dim columnValuesArray() As Object = New Object() {CHANNEL_ID, CHANNEL_NAME, CHANNEL_DESCRIPTION, CATEGORY_ID, EMAIL_ADDRESS, XL_CHANNEL, EMAIL_LAST_UPDATED}
            rowxmodChannelsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowxmodChannelsRow)
            Return rowxmodChannelsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCHANNEL_ID(ByVal CHANNEL_ID As Integer) As xmodChannelsRow
            Return CType(Me.Rows.Find(New Object() {CHANNEL_ID}),xmodChannelsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As xmodChannelsDataTable = CType(MyBase.Clone,xmodChannelsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New xmodChannelsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCHANNEL_ID = MyBase.Columns("CHANNEL_ID")
            Me.columnCHANNEL_NAME = MyBase.Columns("CHANNEL_NAME")
            Me.columnCHANNEL_DESCRIPTION = MyBase.Columns("CHANNEL_DESCRIPTION")
            Me.columnCATEGORY_ID = MyBase.Columns("CATEGORY_ID")
            Me.columnEMAIL_ADDRESS = MyBase.Columns("EMAIL_ADDRESS")
            Me.columnXL_CHANNEL = MyBase.Columns("XL_CHANNEL")
            Me.columnEMAIL_LAST_UPDATED = MyBase.Columns("EMAIL_LAST_UPDATED")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCHANNEL_ID = New Global.System.Data.DataColumn("CHANNEL_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANNEL_ID)
            Me.columnCHANNEL_NAME = New Global.System.Data.DataColumn("CHANNEL_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANNEL_NAME)
            Me.columnCHANNEL_DESCRIPTION = New Global.System.Data.DataColumn("CHANNEL_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHANNEL_DESCRIPTION)
            Me.columnCATEGORY_ID = New Global.System.Data.DataColumn("CATEGORY_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCATEGORY_ID)
            Me.columnEMAIL_ADDRESS = New Global.System.Data.DataColumn("EMAIL_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMAIL_ADDRESS)
            Me.columnXL_CHANNEL = New Global.System.Data.DataColumn("XL_CHANNEL", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXL_CHANNEL)
            Me.columnEMAIL_LAST_UPDATED = New Global.System.Data.DataColumn("EMAIL_LAST_UPDATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMAIL_LAST_UPDATED)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCHANNEL_ID}, true))
            Me.columnCHANNEL_ID.AllowDBNull = false
            Me.columnCHANNEL_ID.Unique = true
            Me.columnCHANNEL_NAME.MaxLength = 255
            Me.columnCHANNEL_DESCRIPTION.MaxLength = 536870910
            Me.columnEMAIL_ADDRESS.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewxmodChannelsRow() As xmodChannelsRow
            Return CType(Me.NewRow,xmodChannelsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New xmodChannelsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(xmodChannelsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent xmodChannelsRowChanged(Me, New xmodChannelsRowChangeEvent(CType(e.Row,xmodChannelsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent xmodChannelsRowChanging(Me, New xmodChannelsRowChangeEvent(CType(e.Row,xmodChannelsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent xmodChannelsRowDeleted(Me, New xmodChannelsRowChangeEvent(CType(e.Row,xmodChannelsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent xmodChannelsRowDeleting(Me, New xmodChannelsRowChangeEvent(CType(e.Row,xmodChannelsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovexmodChannelsRow(ByVal row As xmodChannelsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PlaylistItems = New PlaylistItems()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "xmodChannelsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class xmodPlaylistArchiveRow
        Inherits Global.System.Data.DataRow
        
        Private tablexmodPlaylistArchive As xmodPlaylistArchiveDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablexmodPlaylistArchive = CType(Me.Table,xmodPlaylistArchiveDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ARCHIVE_ID() As Integer
            Get
                Return CType(Me(Me.tablexmodPlaylistArchive.ARCHIVE_IDColumn),Integer)
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.ARCHIVE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LOGIN_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.LOGIN_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LOGIN_ID' in table 'xmodPlaylistArchive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.LOGIN_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLAYLIST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.PLAYLIST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLAYLIST_NAME' in table 'xmodPlaylistArchive' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.PLAYLIST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CHANNEL_ID() As Short
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.CHANNEL_IDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHANNEL_ID' in table 'xmodPlaylistArchive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.CHANNEL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property START_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.START_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'START_TIME' in table 'xmodPlaylistArchive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.START_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DURATION() As Short
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.DURATIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DURATION' in table 'xmodPlaylistArchive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.DURATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EXPIRED() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistArchive.EXPIREDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXPIRED' in table 'xmodPlaylistArchive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistArchive.EXPIREDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLOGIN_IDNull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.LOGIN_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLOGIN_IDNull()
            Me(Me.tablexmodPlaylistArchive.LOGIN_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLAYLIST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.PLAYLIST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLAYLIST_NAMENull()
            Me(Me.tablexmodPlaylistArchive.PLAYLIST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCHANNEL_IDNull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.CHANNEL_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCHANNEL_IDNull()
            Me(Me.tablexmodPlaylistArchive.CHANNEL_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTART_TIMENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.START_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTART_TIMENull()
            Me(Me.tablexmodPlaylistArchive.START_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDURATIONNull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.DURATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDURATIONNull()
            Me(Me.tablexmodPlaylistArchive.DURATIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEXPIREDNull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistArchive.EXPIREDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEXPIREDNull()
            Me(Me.tablexmodPlaylistArchive.EXPIREDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class xmodPlaylistItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tablexmodPlaylistItems As xmodPlaylistItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablexmodPlaylistItems = CType(Me.Table,xmodPlaylistItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITEM_ID() As Integer
            Get
                Return CType(Me(Me.tablexmodPlaylistItems.ITEM_IDColumn),Integer)
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.ITEM_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ARCHIVE_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistItems.ARCHIVE_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ARCHIVE_ID' in table 'xmodPlaylistItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.ARCHIVE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ARTIST_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistItems.ARTIST_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ARTIST_NAME' in table 'xmodPlaylistItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.ARTIST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SONG_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistItems.SONG_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SONG_TITLE' in table 'xmodPlaylistItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.SONG_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ALBUM_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistItems.ALBUM_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALBUM_TITLE' in table 'xmodPlaylistItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.ALBUM_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PLAYBACK_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tablexmodPlaylistItems.PLAYBACK_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PLAYBACK_TIME' in table 'xmodPlaylistItems' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodPlaylistItems.PLAYBACK_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsARCHIVE_IDNull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistItems.ARCHIVE_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetARCHIVE_IDNull()
            Me(Me.tablexmodPlaylistItems.ARCHIVE_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsARTIST_NAMENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistItems.ARTIST_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetARTIST_NAMENull()
            Me(Me.tablexmodPlaylistItems.ARTIST_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSONG_TITLENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistItems.SONG_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSONG_TITLENull()
            Me(Me.tablexmodPlaylistItems.SONG_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsALBUM_TITLENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistItems.ALBUM_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetALBUM_TITLENull()
            Me(Me.tablexmodPlaylistItems.ALBUM_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPLAYBACK_TIMENull() As Boolean
            Return Me.IsNull(Me.tablexmodPlaylistItems.PLAYBACK_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPLAYBACK_TIMENull()
            Me(Me.tablexmodPlaylistItems.PLAYBACK_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class xmodChannelsRow
        Inherits Global.System.Data.DataRow
        
        Private tablexmodChannels As xmodChannelsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablexmodChannels = CType(Me.Table,xmodChannelsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CHANNEL_ID() As Integer
            Get
                Return CType(Me(Me.tablexmodChannels.CHANNEL_IDColumn),Integer)
            End Get
            Set
                Me(Me.tablexmodChannels.CHANNEL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CHANNEL_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.CHANNEL_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHANNEL_NAME' in table 'xmodChannels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.CHANNEL_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CHANNEL_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.CHANNEL_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHANNEL_DESCRIPTION' in table 'xmodChannels' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.CHANNEL_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CATEGORY_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.CATEGORY_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CATEGORY_ID' in table 'xmodChannels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.CATEGORY_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EMAIL_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.EMAIL_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMAIL_ADDRESS' in table 'xmodChannels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.EMAIL_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XL_CHANNEL() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.XL_CHANNELColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XL_CHANNEL' in table 'xmodChannels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.XL_CHANNELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EMAIL_LAST_UPDATED() As Date
            Get
                Try 
                    Return CType(Me(Me.tablexmodChannels.EMAIL_LAST_UPDATEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMAIL_LAST_UPDATED' in table 'xmodChannels' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodChannels.EMAIL_LAST_UPDATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCHANNEL_NAMENull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.CHANNEL_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCHANNEL_NAMENull()
            Me(Me.tablexmodChannels.CHANNEL_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCHANNEL_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.CHANNEL_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCHANNEL_DESCRIPTIONNull()
            Me(Me.tablexmodChannels.CHANNEL_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCATEGORY_IDNull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.CATEGORY_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCATEGORY_IDNull()
            Me(Me.tablexmodChannels.CATEGORY_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEMAIL_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.EMAIL_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEMAIL_ADDRESSNull()
            Me(Me.tablexmodChannels.EMAIL_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXL_CHANNELNull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.XL_CHANNELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXL_CHANNELNull()
            Me(Me.tablexmodChannels.XL_CHANNELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEMAIL_LAST_UPDATEDNull() As Boolean
            Return Me.IsNull(Me.tablexmodChannels.EMAIL_LAST_UPDATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEMAIL_LAST_UPDATEDNull()
            Me(Me.tablexmodChannels.EMAIL_LAST_UPDATEDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class xmodPlaylistArchiveRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As xmodPlaylistArchiveRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As xmodPlaylistArchiveRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As xmodPlaylistArchiveRow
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
    Public Class xmodPlaylistItemsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As xmodPlaylistItemsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As xmodPlaylistItemsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As xmodPlaylistItemsRow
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
    Public Class xmodChannelsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As xmodChannelsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As xmodChannelsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As xmodChannelsRow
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
