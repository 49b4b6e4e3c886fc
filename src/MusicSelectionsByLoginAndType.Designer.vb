Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MusicSelectionsByLoginAndType"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class MusicSelectionsByLoginAndType
    Inherits Global.System.Data.DataSet
    
    Private tablexmodUserSelections As xmodUserSelectionsDataTable
    
    Private tablexmodSelectionTypes As xmodSelectionTypesDataTable
    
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
            If (Not (ds.Tables("xmodUserSelections")) Is Nothing) Then
                MyBase.Tables.Add(New xmodUserSelectionsDataTable(ds.Tables("xmodUserSelections")))
            End If
            If (Not (ds.Tables("xmodSelectionTypes")) Is Nothing) Then
                MyBase.Tables.Add(New xmodSelectionTypesDataTable(ds.Tables("xmodSelectionTypes")))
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
    Public ReadOnly Property xmodUserSelections() As xmodUserSelectionsDataTable
        Get
            Return Me.tablexmodUserSelections
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property xmodSelectionTypes() As xmodSelectionTypesDataTable
        Get
            Return Me.tablexmodSelectionTypes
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
        Dim cln As MusicSelectionsByLoginAndType = CType(MyBase.Clone,MusicSelectionsByLoginAndType)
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
            If (Not (ds.Tables("xmodUserSelections")) Is Nothing) Then
                MyBase.Tables.Add(New xmodUserSelectionsDataTable(ds.Tables("xmodUserSelections")))
            End If
            If (Not (ds.Tables("xmodSelectionTypes")) Is Nothing) Then
                MyBase.Tables.Add(New xmodSelectionTypesDataTable(ds.Tables("xmodSelectionTypes")))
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
        Me.tablexmodUserSelections = CType(MyBase.Tables("xmodUserSelections"),xmodUserSelectionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablexmodUserSelections) Is Nothing) Then
                Me.tablexmodUserSelections.InitVars
            End If
        End If
        Me.tablexmodSelectionTypes = CType(MyBase.Tables("xmodSelectionTypes"),xmodSelectionTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablexmodSelectionTypes) Is Nothing) Then
                Me.tablexmodSelectionTypes.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "MusicSelectionsByLoginAndType"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/MusicSelectionsByLoginAndType.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablexmodUserSelections = New xmodUserSelectionsDataTable()
        MyBase.Tables.Add(Me.tablexmodUserSelections)
        Me.tablexmodSelectionTypes = New xmodSelectionTypesDataTable()
        MyBase.Tables.Add(Me.tablexmodSelectionTypes)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializexmodUserSelections() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializexmodSelectionTypes() As Boolean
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
        Dim ds As MusicSelectionsByLoginAndType = New MusicSelectionsByLoginAndType()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub xmodUserSelectionsRowChangeEventHandler(ByVal sender As Object, ByVal e As xmodUserSelectionsRowChangeEvent)
    
    Public Delegate Sub xmodSelectionTypesRowChangeEventHandler(ByVal sender As Object, ByVal e As xmodSelectionTypesRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class xmodUserSelectionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLOGIN_ID As Global.System.Data.DataColumn
        
        Private columnARTIST_NAME As Global.System.Data.DataColumn
        
        Private columnSONG_TITLE As Global.System.Data.DataColumn
        
        Private columnALBUM_TITLE As Global.System.Data.DataColumn
        
        Private columnSELECTION_TYPE_ID As Global.System.Data.DataColumn
        
        Private columnNOTIFIED As Global.System.Data.DataColumn
        
        Private columnVARIATION_A As Global.System.Data.DataColumn
        
        Private columnVARIATION_B As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "xmodUserSelections"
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
        Public ReadOnly Property LOGIN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLOGIN_ID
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
        Public ReadOnly Property SELECTION_TYPE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTION_TYPE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOTIFIEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOTIFIED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VARIATION_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVARIATION_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VARIATION_BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVARIATION_B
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As xmodUserSelectionsRow
            Get
                Return CType(Me.Rows(index),xmodUserSelectionsRow)
            End Get
        End Property
        
        Public Event xmodUserSelectionsRowChanging As xmodUserSelectionsRowChangeEventHandler
        
        Public Event xmodUserSelectionsRowChanged As xmodUserSelectionsRowChangeEventHandler
        
        Public Event xmodUserSelectionsRowDeleting As xmodUserSelectionsRowChangeEventHandler
        
        Public Event xmodUserSelectionsRowDeleted As xmodUserSelectionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddxmodUserSelectionsRow(ByVal row As xmodUserSelectionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddxmodUserSelectionsRow(ByVal LOGIN_ID As String, ByVal ARTIST_NAME As String, ByVal SONG_TITLE As String, ByVal ALBUM_TITLE As String, ByVal SELECTION_TYPE_ID As Short, ByVal NOTIFIED As Byte, ByVal VARIATION_A As String, ByVal VARIATION_B As String) As xmodUserSelectionsRow
            Dim rowxmodUserSelectionsRow As xmodUserSelectionsRow = CType(Me.NewRow,xmodUserSelectionsRow)
            Dim columnValuesArray() As Object = New Object() {LOGIN_ID, ARTIST_NAME, SONG_TITLE, ALBUM_TITLE, SELECTION_TYPE_ID, NOTIFIED, VARIATION_A, VARIATION_B}
            rowxmodUserSelectionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowxmodUserSelectionsRow)
            Return rowxmodUserSelectionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLOGIN_IDARTIST_NAMESONG_TITLESELECTION_TYPE_ID(ByVal LOGIN_ID As String, ByVal ARTIST_NAME As String, ByVal SONG_TITLE As String, ByVal SELECTION_TYPE_ID As Short) As xmodUserSelectionsRow
            Return CType(Me.Rows.Find(New Object() {LOGIN_ID, ARTIST_NAME, SONG_TITLE, SELECTION_TYPE_ID}),xmodUserSelectionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As xmodUserSelectionsDataTable = CType(MyBase.Clone,xmodUserSelectionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New xmodUserSelectionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLOGIN_ID = MyBase.Columns("LOGIN_ID")
            Me.columnARTIST_NAME = MyBase.Columns("ARTIST_NAME")
            Me.columnSONG_TITLE = MyBase.Columns("SONG_TITLE")
            Me.columnALBUM_TITLE = MyBase.Columns("ALBUM_TITLE")
            Me.columnSELECTION_TYPE_ID = MyBase.Columns("SELECTION_TYPE_ID")
            Me.columnNOTIFIED = MyBase.Columns("NOTIFIED")
            Me.columnVARIATION_A = MyBase.Columns("VARIATION_A")
            Me.columnVARIATION_B = MyBase.Columns("VARIATION_B")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLOGIN_ID = New Global.System.Data.DataColumn("LOGIN_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLOGIN_ID)
            Me.columnARTIST_NAME = New Global.System.Data.DataColumn("ARTIST_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARTIST_NAME)
            Me.columnSONG_TITLE = New Global.System.Data.DataColumn("SONG_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSONG_TITLE)
            Me.columnALBUM_TITLE = New Global.System.Data.DataColumn("ALBUM_TITLE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALBUM_TITLE)
            Me.columnSELECTION_TYPE_ID = New Global.System.Data.DataColumn("SELECTION_TYPE_ID", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTION_TYPE_ID)
            Me.columnNOTIFIED = New Global.System.Data.DataColumn("NOTIFIED", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTIFIED)
            Me.columnVARIATION_A = New Global.System.Data.DataColumn("VARIATION_A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVARIATION_A)
            Me.columnVARIATION_B = New Global.System.Data.DataColumn("VARIATION_B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVARIATION_B)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLOGIN_ID, Me.columnARTIST_NAME, Me.columnSONG_TITLE, Me.columnSELECTION_TYPE_ID}, true))
            Me.columnLOGIN_ID.AllowDBNull = false
            Me.columnLOGIN_ID.MaxLength = 255
            Me.columnARTIST_NAME.AllowDBNull = false
            Me.columnARTIST_NAME.MaxLength = 255
            Me.columnSONG_TITLE.AllowDBNull = false
            Me.columnSONG_TITLE.MaxLength = 255
            Me.columnALBUM_TITLE.MaxLength = 255
            Me.columnSELECTION_TYPE_ID.AllowDBNull = false
            Me.columnVARIATION_A.MaxLength = 255
            Me.columnVARIATION_B.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewxmodUserSelectionsRow() As xmodUserSelectionsRow
            Return CType(Me.NewRow,xmodUserSelectionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New xmodUserSelectionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(xmodUserSelectionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.xmodUserSelectionsRowChangedEvent) Is Nothing) Then
                RaiseEvent xmodUserSelectionsRowChanged(Me, New xmodUserSelectionsRowChangeEvent(CType(e.Row,xmodUserSelectionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.xmodUserSelectionsRowChangingEvent) Is Nothing) Then
                RaiseEvent xmodUserSelectionsRowChanging(Me, New xmodUserSelectionsRowChangeEvent(CType(e.Row,xmodUserSelectionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.xmodUserSelectionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent xmodUserSelectionsRowDeleted(Me, New xmodUserSelectionsRowChangeEvent(CType(e.Row,xmodUserSelectionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.xmodUserSelectionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent xmodUserSelectionsRowDeleting(Me, New xmodUserSelectionsRowChangeEvent(CType(e.Row,xmodUserSelectionsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovexmodUserSelectionsRow(ByVal row As xmodUserSelectionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MusicSelectionsByLoginAndType = New MusicSelectionsByLoginAndType()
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
            attribute2.FixedValue = "xmodUserSelectionsDataTable"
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
    Partial Public Class xmodSelectionTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSELECTION_TYPE_ID As Global.System.Data.DataColumn
        
        Private columnSELECTION_TYPE_NAME As Global.System.Data.DataColumn
        
        Private columnSELECTION_TYPE_DESCRIPTION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "xmodSelectionTypes"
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
        Public ReadOnly Property SELECTION_TYPE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTION_TYPE_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SELECTION_TYPE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTION_TYPE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SELECTION_TYPE_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTION_TYPE_DESCRIPTION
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As xmodSelectionTypesRow
            Get
                Return CType(Me.Rows(index),xmodSelectionTypesRow)
            End Get
        End Property
        
        Public Event xmodSelectionTypesRowChanging As xmodSelectionTypesRowChangeEventHandler
        
        Public Event xmodSelectionTypesRowChanged As xmodSelectionTypesRowChangeEventHandler
        
        Public Event xmodSelectionTypesRowDeleting As xmodSelectionTypesRowChangeEventHandler
        
        Public Event xmodSelectionTypesRowDeleted As xmodSelectionTypesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddxmodSelectionTypesRow(ByVal row As xmodSelectionTypesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddxmodSelectionTypesRow(ByVal SELECTION_TYPE_NAME As String, ByVal SELECTION_TYPE_DESCRIPTION As String) As xmodSelectionTypesRow
            Dim rowxmodSelectionTypesRow As xmodSelectionTypesRow = CType(Me.NewRow,xmodSelectionTypesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SELECTION_TYPE_NAME, SELECTION_TYPE_DESCRIPTION}
            rowxmodSelectionTypesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowxmodSelectionTypesRow)
            Return rowxmodSelectionTypesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBySELECTION_TYPE_ID(ByVal SELECTION_TYPE_ID As Integer) As xmodSelectionTypesRow
            Return CType(Me.Rows.Find(New Object() {SELECTION_TYPE_ID}),xmodSelectionTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As xmodSelectionTypesDataTable = CType(MyBase.Clone,xmodSelectionTypesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New xmodSelectionTypesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSELECTION_TYPE_ID = MyBase.Columns("SELECTION_TYPE_ID")
            Me.columnSELECTION_TYPE_NAME = MyBase.Columns("SELECTION_TYPE_NAME")
            Me.columnSELECTION_TYPE_DESCRIPTION = MyBase.Columns("SELECTION_TYPE_DESCRIPTION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSELECTION_TYPE_ID = New Global.System.Data.DataColumn("SELECTION_TYPE_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTION_TYPE_ID)
            Me.columnSELECTION_TYPE_NAME = New Global.System.Data.DataColumn("SELECTION_TYPE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTION_TYPE_NAME)
            Me.columnSELECTION_TYPE_DESCRIPTION = New Global.System.Data.DataColumn("SELECTION_TYPE_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTION_TYPE_DESCRIPTION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSELECTION_TYPE_ID}, true))
            Me.columnSELECTION_TYPE_ID.AutoIncrement = true
            Me.columnSELECTION_TYPE_ID.AllowDBNull = false
            Me.columnSELECTION_TYPE_ID.Unique = true
            Me.columnSELECTION_TYPE_NAME.MaxLength = 255
            Me.columnSELECTION_TYPE_DESCRIPTION.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewxmodSelectionTypesRow() As xmodSelectionTypesRow
            Return CType(Me.NewRow,xmodSelectionTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New xmodSelectionTypesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(xmodSelectionTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.xmodSelectionTypesRowChangedEvent) Is Nothing) Then
                RaiseEvent xmodSelectionTypesRowChanged(Me, New xmodSelectionTypesRowChangeEvent(CType(e.Row,xmodSelectionTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.xmodSelectionTypesRowChangingEvent) Is Nothing) Then
                RaiseEvent xmodSelectionTypesRowChanging(Me, New xmodSelectionTypesRowChangeEvent(CType(e.Row,xmodSelectionTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.xmodSelectionTypesRowDeletedEvent) Is Nothing) Then
                RaiseEvent xmodSelectionTypesRowDeleted(Me, New xmodSelectionTypesRowChangeEvent(CType(e.Row,xmodSelectionTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.xmodSelectionTypesRowDeletingEvent) Is Nothing) Then
                RaiseEvent xmodSelectionTypesRowDeleting(Me, New xmodSelectionTypesRowChangeEvent(CType(e.Row,xmodSelectionTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovexmodSelectionTypesRow(ByVal row As xmodSelectionTypesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MusicSelectionsByLoginAndType = New MusicSelectionsByLoginAndType()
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
            attribute2.FixedValue = "xmodSelectionTypesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class xmodUserSelectionsRow
        Inherits Global.System.Data.DataRow
        
        Private tablexmodUserSelections As xmodUserSelectionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablexmodUserSelections = CType(Me.Table,xmodUserSelectionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LOGIN_ID() As String
            Get
                Return CType(Me(Me.tablexmodUserSelections.LOGIN_IDColumn),String)
            End Get
            Set
                Me(Me.tablexmodUserSelections.LOGIN_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ARTIST_NAME() As String
            Get
                Return CType(Me(Me.tablexmodUserSelections.ARTIST_NAMEColumn),String)
            End Get
            Set
                Me(Me.tablexmodUserSelections.ARTIST_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SONG_TITLE() As String
            Get
                Return CType(Me(Me.tablexmodUserSelections.SONG_TITLEColumn),String)
            End Get
            Set
                Me(Me.tablexmodUserSelections.SONG_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ALBUM_TITLE() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodUserSelections.ALBUM_TITLEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALBUM_TITLE' in table 'xmodUserSelections' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodUserSelections.ALBUM_TITLEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SELECTION_TYPE_ID() As Short
            Get
                Return CType(Me(Me.tablexmodUserSelections.SELECTION_TYPE_IDColumn),Short)
            End Get
            Set
                Me(Me.tablexmodUserSelections.SELECTION_TYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOTIFIED() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablexmodUserSelections.NOTIFIEDColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOTIFIED' in table 'xmodUserSelections' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodUserSelections.NOTIFIEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VARIATION_A() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodUserSelections.VARIATION_AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VARIATION_A' in table 'xmodUserSelections' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodUserSelections.VARIATION_AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VARIATION_B() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodUserSelections.VARIATION_BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VARIATION_B' in table 'xmodUserSelections' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodUserSelections.VARIATION_BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsALBUM_TITLENull() As Boolean
            Return Me.IsNull(Me.tablexmodUserSelections.ALBUM_TITLEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetALBUM_TITLENull()
            Me(Me.tablexmodUserSelections.ALBUM_TITLEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOTIFIEDNull() As Boolean
            Return Me.IsNull(Me.tablexmodUserSelections.NOTIFIEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOTIFIEDNull()
            Me(Me.tablexmodUserSelections.NOTIFIEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVARIATION_ANull() As Boolean
            Return Me.IsNull(Me.tablexmodUserSelections.VARIATION_AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVARIATION_ANull()
            Me(Me.tablexmodUserSelections.VARIATION_AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVARIATION_BNull() As Boolean
            Return Me.IsNull(Me.tablexmodUserSelections.VARIATION_BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVARIATION_BNull()
            Me(Me.tablexmodUserSelections.VARIATION_BColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class xmodSelectionTypesRow
        Inherits Global.System.Data.DataRow
        
        Private tablexmodSelectionTypes As xmodSelectionTypesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablexmodSelectionTypes = CType(Me.Table,xmodSelectionTypesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SELECTION_TYPE_ID() As Integer
            Get
                Return CType(Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_IDColumn),Integer)
            End Get
            Set
                Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SELECTION_TYPE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SELECTION_TYPE_NAME' in table 'xmodSelectionTypes' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SELECTION_TYPE_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SELECTION_TYPE_DESCRIPTION' in table 'xmodSelectionTypes' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSELECTION_TYPE_NAMENull() As Boolean
            Return Me.IsNull(Me.tablexmodSelectionTypes.SELECTION_TYPE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSELECTION_TYPE_NAMENull()
            Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSELECTION_TYPE_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tablexmodSelectionTypes.SELECTION_TYPE_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSELECTION_TYPE_DESCRIPTIONNull()
            Me(Me.tablexmodSelectionTypes.SELECTION_TYPE_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class xmodUserSelectionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As xmodUserSelectionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As xmodUserSelectionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As xmodUserSelectionsRow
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
    Public Class xmodSelectionTypesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As xmodSelectionTypesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As xmodSelectionTypesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As xmodSelectionTypesRow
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
