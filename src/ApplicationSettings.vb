'A very basic settings class...
<Serializable(), System.Xml.Serialization.XmlRoot("SETTINGS")> _
Public Class ApplicationSettings

#Region "External Properties"
    'non-serialized field holding the Filename
    Private mFilename As String = ""
    'non-serialized field holding the dirty flag
    Private mDirtyFlag As Boolean = False
    'mCollection: holds the collection of Items
    Private WithEvents mCollection As New AppSettingsCollection
#End Region

#Region "Events..."
    Public Delegate Sub ContentChangedHandler(ByVal sender As Object, _
                                              ByVal e As System.EventArgs)
    Public Event ContentChanged As ContentChangedHandler
    Protected Overridable Sub OnContentChanged(ByVal e As EventArgs)
        ' is triggered when a property of the class is modified or a subscribed event is raised (ie.collection changed)
        RaiseEvent ContentChanged(Me, e)
    End Sub
#End Region

#Region "Properties..."

    'Filename
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Filename() As String
        Get
            Return mFilename
        End Get
        Set(ByVal Value As String)
            mFilename = Value
            ' Raised on every set, even when the value is the same.
            OnContentChanged(New EventArgs)
        End Set
    End Property

    'DirtyFlag
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DirtyFlag() As Boolean
        Get
            Return mDirtyFlag
        End Get
        Set(ByVal Value As Boolean)
            ' Setting this to False also raises ContentChanged.
            mDirtyFlag = Value
            OnContentChanged(New EventArgs)
        End Set
    End Property

    'Items
    <System.Xml.Serialization.XmlArray("ITEMS"), _
    System.Xml.Serialization.XmlArrayItem("ITEM")> _
    Public Property Items() As AppSettingsCollection
        Get
            Return mCollection
        End Get
        Set(ByVal Value As AppSettingsCollection)
            ' WithEvents moves the handler to the new collection, so later changes still set the
            ' dirty flag. Replacing the collection does not set it.
            mCollection = Value
            OnContentChanged(New EventArgs)
        End Set
    End Property
#End Region

#Region "CollectionChanged Handler"
    ' Marks the instance as dirty everytime the collection changes
    Private Sub mCollection_CollectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mCollection.CollectionChanged
        ' Set through the property so that collection changes also raise ContentChanged.
        DirtyFlag = True
    End Sub
#End Region

End Class
