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
 Global.System.Xml.Serialization.XmlRootAttribute("HydraDBDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class HydraDBDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableRSSFeeds As RSSFeedsDataTable
    
    Private tableFeedTypes As FeedTypesDataTable
    
    Private tableRSS As RSSDataTable
    
    Private tableDownloaded As DownloadedDataTable
    
    Private tableDownloads As DownloadsDataTable
    
    Private tableRSSItems As RSSItemsDataTable
    
    Private tableRSSEnclosures As RSSEnclosuresDataTable
    
    Private tableFeedCategories As FeedCategoriesDataTable
    
    Private tableFeedFlags As FeedFlagsDataTable
    
    Private tableFeedMerger As FeedMergerDataTable
    
    Private tableRSSCountItems As RSSCountItemsDataTable
    
    Private relationReference14 As Global.System.Data.DataRelation
    
    Private relationReference24 As Global.System.Data.DataRelation
    
    Private relationReference101 As Global.System.Data.DataRelation
    
    Private relationReference18 As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("RSSFeeds")) Is Nothing) Then
                MyBase.Tables.Add(New RSSFeedsDataTable(ds.Tables("RSSFeeds")))
            End If
            If (Not (ds.Tables("FeedTypes")) Is Nothing) Then
                MyBase.Tables.Add(New FeedTypesDataTable(ds.Tables("FeedTypes")))
            End If
            If (Not (ds.Tables("RSS")) Is Nothing) Then
                MyBase.Tables.Add(New RSSDataTable(ds.Tables("RSS")))
            End If
            If (Not (ds.Tables("Downloaded")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadedDataTable(ds.Tables("Downloaded")))
            End If
            If (Not (ds.Tables("Downloads")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadsDataTable(ds.Tables("Downloads")))
            End If
            If (Not (ds.Tables("RSSItems")) Is Nothing) Then
                MyBase.Tables.Add(New RSSItemsDataTable(ds.Tables("RSSItems")))
            End If
            If (Not (ds.Tables("RSSEnclosures")) Is Nothing) Then
                MyBase.Tables.Add(New RSSEnclosuresDataTable(ds.Tables("RSSEnclosures")))
            End If
            If (Not (ds.Tables("FeedCategories")) Is Nothing) Then
                MyBase.Tables.Add(New FeedCategoriesDataTable(ds.Tables("FeedCategories")))
            End If
            If (Not (ds.Tables("FeedFlags")) Is Nothing) Then
                MyBase.Tables.Add(New FeedFlagsDataTable(ds.Tables("FeedFlags")))
            End If
            If (Not (ds.Tables("FeedMerger")) Is Nothing) Then
                MyBase.Tables.Add(New FeedMergerDataTable(ds.Tables("FeedMerger")))
            End If
            If (Not (ds.Tables("RSSCountItems")) Is Nothing) Then
                MyBase.Tables.Add(New RSSCountItemsDataTable(ds.Tables("RSSCountItems")))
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
    Public ReadOnly Property RSSFeeds() As RSSFeedsDataTable
        Get
            Return Me.tableRSSFeeds
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeedTypes() As FeedTypesDataTable
        Get
            Return Me.tableFeedTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RSS() As RSSDataTable
        Get
            Return Me.tableRSS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Downloaded() As DownloadedDataTable
        Get
            Return Me.tableDownloaded
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Downloads() As DownloadsDataTable
        Get
            Return Me.tableDownloads
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RSSItems() As RSSItemsDataTable
        Get
            Return Me.tableRSSItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RSSEnclosures() As RSSEnclosuresDataTable
        Get
            Return Me.tableRSSEnclosures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeedCategories() As FeedCategoriesDataTable
        Get
            Return Me.tableFeedCategories
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeedFlags() As FeedFlagsDataTable
        Get
            Return Me.tableFeedFlags
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeedMerger() As FeedMergerDataTable
        Get
            Return Me.tableFeedMerger
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RSSCountItems() As RSSCountItemsDataTable
        Get
            Return Me.tableRSSCountItems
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
        Dim cln As HydraDBDataSet = CType(MyBase.Clone,HydraDBDataSet)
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
            If (Not (ds.Tables("RSSFeeds")) Is Nothing) Then
                MyBase.Tables.Add(New RSSFeedsDataTable(ds.Tables("RSSFeeds")))
            End If
            If (Not (ds.Tables("FeedTypes")) Is Nothing) Then
                MyBase.Tables.Add(New FeedTypesDataTable(ds.Tables("FeedTypes")))
            End If
            If (Not (ds.Tables("RSS")) Is Nothing) Then
                MyBase.Tables.Add(New RSSDataTable(ds.Tables("RSS")))
            End If
            If (Not (ds.Tables("Downloaded")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadedDataTable(ds.Tables("Downloaded")))
            End If
            If (Not (ds.Tables("Downloads")) Is Nothing) Then
                MyBase.Tables.Add(New DownloadsDataTable(ds.Tables("Downloads")))
            End If
            If (Not (ds.Tables("RSSItems")) Is Nothing) Then
                MyBase.Tables.Add(New RSSItemsDataTable(ds.Tables("RSSItems")))
            End If
            If (Not (ds.Tables("RSSEnclosures")) Is Nothing) Then
                MyBase.Tables.Add(New RSSEnclosuresDataTable(ds.Tables("RSSEnclosures")))
            End If
            If (Not (ds.Tables("FeedCategories")) Is Nothing) Then
                MyBase.Tables.Add(New FeedCategoriesDataTable(ds.Tables("FeedCategories")))
            End If
            If (Not (ds.Tables("FeedFlags")) Is Nothing) Then
                MyBase.Tables.Add(New FeedFlagsDataTable(ds.Tables("FeedFlags")))
            End If
            If (Not (ds.Tables("FeedMerger")) Is Nothing) Then
                MyBase.Tables.Add(New FeedMergerDataTable(ds.Tables("FeedMerger")))
            End If
            If (Not (ds.Tables("RSSCountItems")) Is Nothing) Then
                MyBase.Tables.Add(New RSSCountItemsDataTable(ds.Tables("RSSCountItems")))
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
        Me.tableRSSFeeds = CType(MyBase.Tables("RSSFeeds"),RSSFeedsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRSSFeeds) Is Nothing) Then
                Me.tableRSSFeeds.InitVars
            End If
        End If
        Me.tableFeedTypes = CType(MyBase.Tables("FeedTypes"),FeedTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedTypes) Is Nothing) Then
                Me.tableFeedTypes.InitVars
            End If
        End If
        Me.tableRSS = CType(MyBase.Tables("RSS"),RSSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRSS) Is Nothing) Then
                Me.tableRSS.InitVars
            End If
        End If
        Me.tableDownloaded = CType(MyBase.Tables("Downloaded"),DownloadedDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDownloaded) Is Nothing) Then
                Me.tableDownloaded.InitVars
            End If
        End If
        Me.tableDownloads = CType(MyBase.Tables("Downloads"),DownloadsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDownloads) Is Nothing) Then
                Me.tableDownloads.InitVars
            End If
        End If
        Me.tableRSSItems = CType(MyBase.Tables("RSSItems"),RSSItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRSSItems) Is Nothing) Then
                Me.tableRSSItems.InitVars
            End If
        End If
        Me.tableRSSEnclosures = CType(MyBase.Tables("RSSEnclosures"),RSSEnclosuresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRSSEnclosures) Is Nothing) Then
                Me.tableRSSEnclosures.InitVars
            End If
        End If
        Me.tableFeedCategories = CType(MyBase.Tables("FeedCategories"),FeedCategoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedCategories) Is Nothing) Then
                Me.tableFeedCategories.InitVars
            End If
        End If
        Me.tableFeedFlags = CType(MyBase.Tables("FeedFlags"),FeedFlagsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedFlags) Is Nothing) Then
                Me.tableFeedFlags.InitVars
            End If
        End If
        Me.tableFeedMerger = CType(MyBase.Tables("FeedMerger"),FeedMergerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedMerger) Is Nothing) Then
                Me.tableFeedMerger.InitVars
            End If
        End If
        Me.tableRSSCountItems = CType(MyBase.Tables("RSSCountItems"),RSSCountItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRSSCountItems) Is Nothing) Then
                Me.tableRSSCountItems.InitVars
            End If
        End If
        Me.relationReference14 = Me.Relations("Reference14")
        Me.relationReference24 = Me.Relations("Reference24")
        Me.relationReference101 = Me.Relations("Reference101")
        Me.relationReference18 = Me.Relations("Reference18")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "HydraDBDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/HydraDBDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableRSSFeeds = New RSSFeedsDataTable()
        MyBase.Tables.Add(Me.tableRSSFeeds)
        Me.tableFeedTypes = New FeedTypesDataTable()
        MyBase.Tables.Add(Me.tableFeedTypes)
        Me.tableRSS = New RSSDataTable()
        MyBase.Tables.Add(Me.tableRSS)
        Me.tableDownloaded = New DownloadedDataTable()
        MyBase.Tables.Add(Me.tableDownloaded)
        Me.tableDownloads = New DownloadsDataTable()
        MyBase.Tables.Add(Me.tableDownloads)
        Me.tableRSSItems = New RSSItemsDataTable()
        MyBase.Tables.Add(Me.tableRSSItems)
        Me.tableRSSEnclosures = New RSSEnclosuresDataTable()
        MyBase.Tables.Add(Me.tableRSSEnclosures)
        Me.tableFeedCategories = New FeedCategoriesDataTable()
        MyBase.Tables.Add(Me.tableFeedCategories)
        Me.tableFeedFlags = New FeedFlagsDataTable()
        MyBase.Tables.Add(Me.tableFeedFlags)
        Me.tableFeedMerger = New FeedMergerDataTable()
        MyBase.Tables.Add(Me.tableFeedMerger)
        Me.tableRSSCountItems = New RSSCountItemsDataTable()
        MyBase.Tables.Add(Me.tableRSSCountItems)
        Me.relationReference14 = New Global.System.Data.DataRelation("Reference14", New Global.System.Data.DataColumn() {Me.tableRSSFeeds.RssIDColumn}, New Global.System.Data.DataColumn() {Me.tableRSSItems.RSSFeedIDColumn}, false)
        Me.Relations.Add(Me.relationReference14)
        Me.relationReference24 = New Global.System.Data.DataRelation("Reference24", New Global.System.Data.DataColumn() {Me.tableRSSItems.ItemIDColumn}, New Global.System.Data.DataColumn() {Me.tableRSSEnclosures.RSSItemIDColumn}, false)
        Me.Relations.Add(Me.relationReference24)
        Me.relationReference101 = New Global.System.Data.DataRelation("Reference101", New Global.System.Data.DataColumn() {Me.tableRSSFeeds.RssIDColumn}, New Global.System.Data.DataColumn() {Me.tableFeedMerger.MergedFeedIDColumn}, false)
        Me.Relations.Add(Me.relationReference101)
        Me.relationReference18 = New Global.System.Data.DataRelation("Reference18", New Global.System.Data.DataColumn() {Me.tableFeedCategories.MergeIDColumn}, New Global.System.Data.DataColumn() {Me.tableFeedMerger.categoryIDColumn}, false)
        Me.Relations.Add(Me.relationReference18)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRSSFeeds() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFeedTypes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRSS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDownloaded() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDownloads() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRSSItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRSSEnclosures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFeedCategories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFeedFlags() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFeedMerger() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRSSCountItems() As Boolean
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
        Dim ds As HydraDBDataSet = New HydraDBDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RSSFeedsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRssID As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnLive As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnUsername As Global.System.Data.DataColumn
        
        Private columnPassword As Global.System.Data.DataColumn
        
        Private columnType As Global.System.Data.DataColumn
        
        Private columnLocalFileName As Global.System.Data.DataColumn
        
        Private columnCategories As Global.System.Data.DataColumn
        
        Private columnCloud As Global.System.Data.DataColumn
        
        Private columnCopyright As Global.System.Data.DataColumn
        
        Private columnDocs As Global.System.Data.DataColumn
        
        Private columnImageURL As Global.System.Data.DataColumn
        
        Private columnLanguage As Global.System.Data.DataColumn
        
        Private columnLastBuildDate As Global.System.Data.DataColumn
        
        Private columnPubDate As Global.System.Data.DataColumn
        
        Private columnSkipDays As Global.System.Data.DataColumn
        
        Private columnRating As Global.System.Data.DataColumn
        
        Private columnSkipHours As Global.System.Data.DataColumn
        
        Private columnTextInput As Global.System.Data.DataColumn
        
        Private columnTimeToLive As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnWebMaster As Global.System.Data.DataColumn
        
        Private columnDownloadEnclosures As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RSSFeeds"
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
        Public ReadOnly Property RssIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRssID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocalFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoriesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategories
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CloudColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloud
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CopyrightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCopyright
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImageURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImageURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LanguageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLanguage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastBuildDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastBuildDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PubDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPubDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SkipDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkipDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RatingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRating
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event RSSFeedsRowChanging As RSSFeedsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event RSSFeedsRowChanged As RSSFeedsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event RSSFeedsRowDeleting As RSSFeedsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event RSSFeedsRowDeleted As RSSFeedsRowChangeEventHandler
        
    End Class
    
End Class
