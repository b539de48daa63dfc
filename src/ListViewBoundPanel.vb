''' <summary>
''' Places a panel over one column cell of its OwnerListItem each time Bound is called with the
''' owning ListView. Bound copies the item's top and height, and hides the panel while its top is
''' less than CollumnHeight (18 by default). It sets Left to the summed widths of the columns before
''' CollumnNumber and Width to that column's width. For columns 200 and 120 wide and CollumnNumber
''' 1, Left is 200 and Width 120. OwnerListItem must be set before Bound is called.
''' </summary>
Public Class ListViewBoundPanel
    Private _OwnerListItem As ListViewItem

    Private _CollumnNumber As Integer
    Private _CollumnHeight As Integer = 18

    Public Sub New()
        InitializeComponent()


    End Sub

    Public Property OwnerListItem() As ListViewItem

        Get
            Return _OwnerListItem
        End Get
        Set(ByVal Value As ListViewItem)
            _OwnerListItem = Value


        End Set
    End Property


    Public Property CollumnNumber() As Integer
        Get
            Return _CollumnNumber
        End Get
        Set(ByVal Value As Integer)
            _CollumnNumber = Value


        End Set
    End Property
    Public Sub Bound(ByVal Owner As ListView)


        Dim sAncho As Integer = 0
        With Me
            .Top = _OwnerListItem.Bounds.Top
            .Height = _OwnerListItem.Bounds.Height
        End With
        If Me.Top < _CollumnHeight Then
            Me.Visible = False
        Else
            Me.Visible = True
        End If
        Dim i As Integer
        For i = 0 To _CollumnNumber - 1
            sAncho += Owner.Columns(i).Width
        Next
        Me.Left = sAncho
        Me.Width = Owner.Columns(i).Width
        Me.Update()

    End Sub
    Public Property CollumnHeight() As Integer
        Get
            Return _CollumnHeight
        End Get
        Set(ByVal value As Integer)
            _CollumnHeight = value
        End Set
    End Property
End Class
