Partial Public Class HydraDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RSSFeedsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SkipHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSkipHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TextInputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTextInput
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeToLiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeToLive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WebMasterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebMaster
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DownloadEnclosuresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDownloadEnclosures
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RSSFeedsRow
            Get
                Return CType(Me.Rows(index),RSSFeedsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRSSFeedsRow(ByVal row As RSSFeedsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRSSFeedsRow( _
                    ByVal Address As String,  _
                    ByVal Description As String,  _
                    ByVal Live As Boolean,  _
                    ByVal UserID As Integer,  _
                    ByVal Username As String,  _
                    ByVal Password As String,  _
                    ByVal Type As String,  _
                    ByVal LocalFileName As String,  _
                    ByVal Categories As String,  _
                    ByVal Cloud As String,  _
                    ByVal Copyright As String,  _
                    ByVal Docs As String,  _
                    ByVal ImageURL As String,  _
                    ByVal Language As String,  _
                    ByVal LastBuildDate As Date,  _
                    ByVal PubDate As Date,  _
                    ByVal SkipDays As String,  _
                    ByVal Rating As String,  _
                    ByVal SkipHours As String,  _
                    ByVal TextInput As String,  _
                    ByVal TimeToLive As Integer,  _
                    ByVal Title As String,  _
                    ByVal WebMaster As String,  _
                    ByVal DownloadEnclosures As Boolean) As RSSFeedsRow
            Dim rowRSSFeedsRow As RSSFeedsRow = CType(Me.NewRow,RSSFeedsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Address, Description, Live, UserID, Username, Password, Type, LocalFileName, Categories, Cloud, Copyright, Docs, ImageURL, Language, LastBuildDate, PubDate, SkipDays, Rating, SkipHours, TextInput, TimeToLive, Title, WebMaster, DownloadEnclosures}
            rowRSSFeedsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRSSFeedsRow)
            Return rowRSSFeedsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByRssID(ByVal RssID As Integer) As RSSFeedsRow
            Return CType(Me.Rows.Find(New Object() {RssID}),RSSFeedsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RSSFeedsDataTable = CType(MyBase.Clone,RSSFeedsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RSSFeedsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnRssID = MyBase.Columns("RssID")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnLive = MyBase.Columns("Live")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnUsername = MyBase.Columns("Username")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnType = MyBase.Columns("Type")
            Me.columnLocalFileName = MyBase.Columns("LocalFileName")
            Me.columnCategories = MyBase.Columns("Categories")
            Me.columnCloud = MyBase.Columns("Cloud")
            Me.columnCopyright = MyBase.Columns("Copyright")
            Me.columnDocs = MyBase.Columns("Docs")
            Me.columnImageURL = MyBase.Columns("ImageURL")
            Me.columnLanguage = MyBase.Columns("Language")
            Me.columnLastBuildDate = MyBase.Columns("LastBuildDate")
            Me.columnPubDate = MyBase.Columns("PubDate")
            Me.columnSkipDays = MyBase.Columns("SkipDays")
            Me.columnRating = MyBase.Columns("Rating")
            Me.columnSkipHours = MyBase.Columns("SkipHours")
            Me.columnTextInput = MyBase.Columns("TextInput")
            Me.columnTimeToLive = MyBase.Columns("TimeToLive")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnWebMaster = MyBase.Columns("WebMaster")
            Me.columnDownloadEnclosures = MyBase.Columns("DownloadEnclosures")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnRssID = New Global.System.Data.DataColumn("RssID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRssID)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnLive = New Global.System.Data.DataColumn("Live", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLive)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnUsername = New Global.System.Data.DataColumn("Username", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsername)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnType = New Global.System.Data.DataColumn("Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnType)
            Me.columnLocalFileName = New Global.System.Data.DataColumn("LocalFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalFileName)
            Me.columnCategories = New Global.System.Data.DataColumn("Categories", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategories)
            Me.columnCloud = New Global.System.Data.DataColumn("Cloud", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloud)
            Me.columnCopyright = New Global.System.Data.DataColumn("Copyright", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyright)
            Me.columnDocs = New Global.System.Data.DataColumn("Docs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocs)
            Me.columnImageURL = New Global.System.Data.DataColumn("ImageURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImageURL)
            Me.columnLanguage = New Global.System.Data.DataColumn("Language", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLanguage)
            Me.columnLastBuildDate = New Global.System.Data.DataColumn("LastBuildDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastBuildDate)
            Me.columnPubDate = New Global.System.Data.DataColumn("PubDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPubDate)
            Me.columnSkipDays = New Global.System.Data.DataColumn("SkipDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkipDays)
            Me.columnRating = New Global.System.Data.DataColumn("Rating", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRating)
            Me.columnSkipHours = New Global.System.Data.DataColumn("SkipHours", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkipHours)
            Me.columnTextInput = New Global.System.Data.DataColumn("TextInput", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTextInput)
            Me.columnTimeToLive = New Global.System.Data.DataColumn("TimeToLive", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeToLive)
            Me.columnTitle = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitle)
            Me.columnWebMaster = New Global.System.Data.DataColumn("WebMaster", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWebMaster)
            Me.columnDownloadEnclosures = New Global.System.Data.DataColumn("DownloadEnclosures", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDownloadEnclosures)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRssID}, true))
            Me.columnRssID.AutoIncrement = true
            Me.columnRssID.AllowDBNull = false
            Me.columnRssID.Unique = true
            Me.columnAddress.MaxLength = 536870910
            Me.columnDescription.MaxLength = 150
            Me.columnUsername.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnType.MaxLength = 50
            Me.columnLocalFileName.MaxLength = 250
            Me.columnCategories.MaxLength = 536870910
            Me.columnCloud.MaxLength = 536870910
            Me.columnCopyright.MaxLength = 250
            Me.columnDocs.MaxLength = 536870910
            Me.columnImageURL.MaxLength = 250
            Me.columnLanguage.MaxLength = 50
            Me.columnSkipDays.MaxLength = 150
            Me.columnRating.MaxLength = 50
            Me.columnSkipHours.MaxLength = 50
            Me.columnTextInput.MaxLength = 150
            Me.columnTitle.MaxLength = 150
            Me.columnWebMaster.MaxLength = 150
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRSSFeedsRow() As RSSFeedsRow
            Return CType(Me.NewRow,RSSFeedsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RSSFeedsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RSSFeedsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RSSFeedsRowChangedEvent) Is Nothing) Then
                RaiseEvent RSSFeedsRowChanged(Me, New RSSFeedsRowChangeEvent(CType(e.Row,RSSFeedsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RSSFeedsRowChangingEvent) Is Nothing) Then
                RaiseEvent RSSFeedsRowChanging(Me, New RSSFeedsRowChangeEvent(CType(e.Row,RSSFeedsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RSSFeedsRowDeletedEvent) Is Nothing) Then
                RaiseEvent RSSFeedsRowDeleted(Me, New RSSFeedsRowChangeEvent(CType(e.Row,RSSFeedsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RSSFeedsRowDeletingEvent) Is Nothing) Then
                RaiseEvent RSSFeedsRowDeleting(Me, New RSSFeedsRowChangeEvent(CType(e.Row,RSSFeedsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRSSFeedsRow(ByVal row As RSSFeedsRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As HydraDBDataSet = New HydraDBDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "RSSFeedsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FeedTypesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFeedTypeID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FeedTypes"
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
        Public ReadOnly Property FeedTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FeedTypesRow
            Get
                Return CType(Me.Rows(index),FeedTypesRow)
            End Get
        End Property
        
        Public Event FeedTypesRowChanging As FeedTypesRowChangeEventHandler
        
        Public Event FeedTypesRowChanged As FeedTypesRowChangeEventHandler
        
        Public Event FeedTypesRowDeleting As FeedTypesRowChangeEventHandler
        
        Public Event FeedTypesRowDeleted As FeedTypesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFeedTypesRow(ByVal row As FeedTypesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFeedTypesRow(ByVal Description As String) As FeedTypesRow
            Dim rowFeedTypesRow As FeedTypesRow = CType(Me.NewRow,FeedTypesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Description}
            rowFeedTypesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFeedTypesRow)
            Return rowFeedTypesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByFeedTypeID(ByVal FeedTypeID As Integer) As FeedTypesRow
            Return CType(Me.Rows.Find(New Object() {FeedTypeID}),FeedTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FeedTypesDataTable = CType(MyBase.Clone,FeedTypesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FeedTypesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFeedTypeID = MyBase.Columns("FeedTypeID")
            Me.columnDescription = MyBase.Columns("Description")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFeedTypeID = New Global.System.Data.DataColumn("FeedTypeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedTypeID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFeedTypeID}, true))
            Me.columnFeedTypeID.AutoIncrement = true
            Me.columnFeedTypeID.AllowDBNull = false
            Me.columnFeedTypeID.Unique = true
            Me.columnDescription.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFeedTypesRow() As FeedTypesRow
            Return CType(Me.NewRow,FeedTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FeedTypesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FeedTypesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FeedTypesRowChangedEvent) Is Nothing) Then
                RaiseEvent FeedTypesRowChanged(Me, New FeedTypesRowChangeEvent(CType(e.Row,FeedTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FeedTypesRowChangingEvent) Is Nothing) Then
                RaiseEvent FeedTypesRowChanging(Me, New FeedTypesRowChangeEvent(CType(e.Row,FeedTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FeedTypesRowDeletedEvent) Is Nothing) Then
                RaiseEvent FeedTypesRowDeleted(Me, New FeedTypesRowChangeEvent(CType(e.Row,FeedTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FeedTypesRowDeletingEvent) Is Nothing) Then
                RaiseEvent FeedTypesRowDeleting(Me, New FeedTypesRowChangeEvent(CType(e.Row,FeedTypesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFeedTypesRow(ByVal row As FeedTypesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
