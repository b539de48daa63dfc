Option Strict Off
Option Explicit On

Partial Public Class HydraDBDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DownloadedRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTagNull() As Boolean
            Return Me.IsNull(Me.tableDownloaded.TagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTagNull()
            Me(Me.tableDownloaded.TagColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DownloadsRow
        Inherits Global.System.Data.DataRow
        
        Private tableDownloads As DownloadsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDownloads = CType(Me.Table,DownloadsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Url() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.UrlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Url' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.UrlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Filename() As String
            Get
                Return CType(Me(Me.tableDownloads.FilenameColumn),String)
            End Get
            Set
                Me(Me.tableDownloads.FilenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.SizeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateX() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.DateXColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateX' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.DateXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Proxy() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.ProxyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proxy' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.ProxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProxyPort() As Short
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.ProxyPortColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProxyPort' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.ProxyPortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseProxy() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.UseProxyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseProxy' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.UseProxyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.TagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tag' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.TagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Type' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsVideo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDownloads.IsVideoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsVideo' in table 'Downloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDownloads.IsVideoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUrlNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.UrlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUrlNull()
            Me(Me.tableDownloads.UrlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.SizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeNull()
            Me(Me.tableDownloads.SizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableDownloads.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateXNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.DateXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateXNull()
            Me(Me.tableDownloads.DateXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProxyNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.ProxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProxyNull()
            Me(Me.tableDownloads.ProxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProxyPortNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.ProxyPortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProxyPortNull()
            Me(Me.tableDownloads.ProxyPortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUseProxyNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.UseProxyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUseProxyNull()
            Me(Me.tableDownloads.UseProxyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableDownloads.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTagNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.TagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTagNull()
            Me(Me.tableDownloads.TagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableDownloads.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsVideoNull() As Boolean
            Return Me.IsNull(Me.tableDownloads.IsVideoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsVideoNull()
            Me(Me.tableDownloads.IsVideoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RSSItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableRSSItems As RSSItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRSSItems = CType(Me.Table,RSSItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As Integer
            Get
                Return CType(Me(Me.tableRSSItems.ItemIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRSSItems.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateAdded() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.DateAddedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateAdded' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.DateAddedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property url() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.urlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'url' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.urlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property checked() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.checkedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'checked' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.checkedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSSFeedID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRSSItems.RSSFeedIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RSSFeedID' in table 'RSSItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSItems.RSSFeedIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSSFeedsRow() As RSSFeedsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Reference14")),RSSFeedsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Reference14"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateAddedNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.DateAddedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateAddedNull()
            Me(Me.tableRSSItems.DateAddedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableRSSItems.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsurlNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.urlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeturlNull()
            Me(Me.tableRSSItems.urlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableRSSItems.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscheckedNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.checkedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcheckedNull()
            Me(Me.tableRSSItems.checkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRSSFeedIDNull() As Boolean
            Return Me.IsNull(Me.tableRSSItems.RSSFeedIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRSSFeedIDNull()
            Me(Me.tableRSSItems.RSSFeedIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetRSSEnclosuresRows() As RSSEnclosuresRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("Reference24")),RSSEnclosuresRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RSSEnclosuresRow
        Inherits Global.System.Data.DataRow
        
        Private tableRSSEnclosures As RSSEnclosuresDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRSSEnclosures = CType(Me.Table,RSSEnclosuresDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnclosureID() As Integer
            Get
                Return CType(Me(Me.tableRSSEnclosures.EnclosureIDColumn),Integer)
            End Get
            Set
                Me(Me.tableRSSEnclosures.EnclosureIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSSItemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRSSEnclosures.RSSItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RSSItemID' in table 'RSSEnclosures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSEnclosures.RSSItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnclosureType() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSEnclosures.EnclosureTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnclosureType' in table 'RSSEnclosures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSEnclosures.EnclosureTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnclosureURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSEnclosures.EnclosureURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnclosureURL' in table 'RSSEnclosures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSEnclosures.EnclosureURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnclosureLocalFile() As String
            Get
                Try 
                    Return CType(Me(Me.tableRSSEnclosures.EnclosureLocalFileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnclosureLocalFile' in table 'RSSEnclosures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSEnclosures.EnclosureLocalFileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Scheduled() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRSSEnclosures.ScheduledColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Scheduled' in table 'RSSEnclosures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRSSEnclosures.ScheduledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RSSItemsRow() As RSSItemsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Reference24")),RSSItemsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Reference24"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRSSItemIDNull() As Boolean
            Return Me.IsNull(Me.tableRSSEnclosures.RSSItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRSSItemIDNull()
            Me(Me.tableRSSEnclosures.RSSItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnclosureTypeNull() As Boolean
            Return Me.IsNull(Me.tableRSSEnclosures.EnclosureTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnclosureTypeNull()
            Me(Me.tableRSSEnclosures.EnclosureTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnclosureURLNull() As Boolean
            Return Me.IsNull(Me.tableRSSEnclosures.EnclosureURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnclosureURLNull()
            Me(Me.tableRSSEnclosures.EnclosureURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnclosureLocalFileNull() As Boolean
            Return Me.IsNull(Me.tableRSSEnclosures.EnclosureLocalFileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnclosureLocalFileNull()
            Me(Me.tableRSSEnclosures.EnclosureLocalFileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScheduledNull() As Boolean
            Return Me.IsNull(Me.tableRSSEnclosures.ScheduledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScheduledNull()
            Me(Me.tableRSSEnclosures.ScheduledColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FeedCategoriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableFeedCategories As FeedCategoriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFeedCategories = CType(Me.Table,FeedCategoriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MergeID() As Integer
            Get
                Return CType(Me(Me.tableFeedCategories.MergeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFeedCategories.MergeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedCategories.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'FeedCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedCategories.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableFeedCategories.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableFeedCategories.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFeedMergerRows() As FeedMergerRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("Reference18")),FeedMergerRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FeedFlagsRow
        Inherits Global.System.Data.DataRow
        
        Private tableFeedFlags As FeedFlagsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFeedFlags = CType(Me.Table,FeedFlagsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedItemFlagID() As Integer
            Get
                Return CType(Me(Me.tableFeedFlags.FeedItemFlagIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFeedFlags.FeedItemFlagIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
