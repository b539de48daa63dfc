''' <summary>
''' One name/value entry of ApplicationSettings (serialized as ITEM).
''' </summary>
Public Class AppSettingsItem
    ''' <summary>
    ''' Serialized as the XML attributes NAME and VALUE of the item element, not as child elements.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute("NAME")> Public Name As String
    <System.Xml.Serialization.XmlAttribute("VALUE")> Public Value As String

    ''' <summary>
    ''' XML serialization uses this parameterless constructor to create each item before it fills
    ''' the fields.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As String)
        Me.Name = name
        Me.Value = value
    End Sub
End Class

''' <summary>
''' The ITEMS of ApplicationSettings; raises CollectionChanged on every change so the settings
''' become dirty.
''' </summary>
Public Class AppSettingsCollection
    Inherits CollectionBase

    Public Event CollectionChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Returns the index the item landed at, which is the count before the add; OnInsertComplete
    ''' then raises CollectionChanged.
    ''' </summary>
    Public Function Add(ByVal item As AppSettingsItem) As Integer
        Return List.Add(item)
    End Function

    Public Sub Remove(ByVal item As AppSettingsItem)
        List.Remove(item)
    End Sub

    Default Public Property Item(ByVal index As Integer) As AppSettingsItem
        Get
            Return CType(List(index), AppSettingsItem)
        End Get
        Set(ByVal value As AppSettingsItem)
            ' Replacing an entry goes through OnSetComplete, so it raises CollectionChanged just
            ' as an insert does.
            List(index) = value
        End Set
    End Property

    Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
        RaiseEvent CollectionChanged(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
        RaiseEvent CollectionChanged(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnSetComplete(ByVal index As Integer, ByVal oldValue As Object, ByVal newValue As Object)
        RaiseEvent CollectionChanged(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Clear raises a single event however many items were removed, even when the list was already
    ''' empty.
    ''' </summary>
    Protected Overrides Sub OnClearComplete()
        RaiseEvent CollectionChanged(Me, EventArgs.Empty)
    End Sub
End Class
