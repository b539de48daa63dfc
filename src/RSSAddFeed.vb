' A dialog for adding a feed subscription under a category. Load fills the category dropdown and
' the RssCategories lookup from the FeedTypes table. Shown then tries to fill in the feed's title
' from the URL in the box. Save finds or creates the category, builds the channel with FillChannel
' and stores it with RSSFeed2Database. It then adds the feed to HydraMain's trees and rssFeeds
' list, and closes the dialog.
Imports System.Data.OleDb

Public Class RSSAddFeed

    ''' <summary>
    ''' Maps a category description, used as the key, to its FeedTypeID. Load and Save both add to
    ''' it. A Collection throws if a key is added twice, so two FeedTypes rows with the same
    ''' Description stop loading at the second one.
    ''' </summary>
    Dim RssCategories As New Collection

    ''' <summary>
    ''' Fills in the category and URL up front, so Shown can look up the feed title straight away.
    ''' </summary>
    Public Sub New(ByVal cat As String, ByVal link As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lkpType.Text = cat
        Me.txRSSUrl.Text = link

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub RSSAddFeed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim cn As New OleDb.OleDbConnection
        Dim rs As OleDbDataReader = Nothing

        Try

            Dim CMD As OleDb.OleDbCommand

            CMD = New OleDbCommand
            cn.ConnectionString = My.Settings.HydraDBConnectionString
            cn.Open()
            CMD.Connection = cn
            CMD.CommandText = "SELECT * FROM FeedTypes"

            rs = CMD.ExecuteReader
            Do While rs.Read
                Me.lkpType.Items.Add(rs("Description"))
                RssCategories.Add(rs("FeedTypeID"), rs("Description"))
            Loop
            rs.Close()
            cn.Close()

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            ' This runs after the close calls in the Try as well, which is fine because closing an
            ' already closed reader or connection does nothing.
            If rs IsNot Nothing Then rs.Close()
            cn.Close()

        End Try

    End Sub

    Private Sub ClearAll()
        Me.txRSSUrl.Text = ""
        Me.txRssFeedDescription.Text = ""
        Me.txPassword.Text = ""
        Me.txUsername.Text = ""
        Me.lkpType.Text = ""
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shown runs after Load. Any error while fetching is swallowed, so the description stays blank
    ''' for the user to type. That includes the empty URL left by the parameterless constructor.
    ''' </summary>
    Private Sub RSSAddFeed_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Try
            ' The check ignores case, so a URL with "atom" anywhere in it is first passed through
            ' Atom2RSS.
            If Not Me.txRSSUrl.Text.ToUpper().Contains("ATOM") Then
                Dim myfeed As Rss.RssFeed
                Dim mychannel As Rss.RssChannel
                myfeed = Rss.RssFeed.Read(Me.txRSSUrl.Text)
                ' Only the first channel's title is used.
                mychannel = myfeed.Channels(0)
                Me.txRssFeedDescription.Text = mychannel.Title
            Else
                Dim myfeed As Rss.RssFeed
                Dim mychannel As Rss.RssChannel
                myfeed = Rss.RssFeed.Read(Atom2RSS(Me.txRSSUrl.Text))
                mychannel = myfeed.Channels(0)
                Me.txRssFeedDescription.Text = mychannel.Title
            End If
        Catch
        End Try

    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim categoryNode As TreeNode = Nothing

        Try

            Dim idx As Integer

            Dim bFound As Boolean = False

            'Check if exist RSS categories
            Dim i As Integer
            ' This is an exact, case-sensitive match, so typing "news" when "News" exists creates
            ' a new category.
            For i = 0 To Me.lkpType.Items.Count - 1

                If Me.lkpType.Items(i).ToString = Me.lkpType.Text Then
                    bFound = True
                    Exit For
                End If

            Next

            Dim NewRssCategoryNodeID As Integer

            'Add new RSS category
            If Not bFound Then
                NewRssCategoryNodeID = AddNewRSSCategory(Me.lkpType.Text)
                Me.lkpType.Items.Add(Me.lkpType.Text)
                RssCategories.Add(NewRssCategoryNodeID, Me.lkpType.Text)

                Dim newnode As New TreeNode

                newnode.ImageIndex = 16
                newnode.Text = Me.lkpType.Text
                ' The new category node goes at the root of treeRSS, so the search below finds it
                ' by its text.
                HydraMain.treeRSS.Nodes.Add(newnode)

            Else
                ' The category already exists, so its stored FeedTypeID is fetched by description.
                NewRssCategoryNodeID = CInt(Me.RssCategories.Item(Me.lkpType.Text))
            End If

            Dim myChannel As RSSChannel1

            If Not Me.txRSSUrl.Text.ToUpper().Contains("ATOM") Then
                ' CInt throws on empty or non-numeric refresh or keep-items text. The Catch
                ' then shows the message and leaves the dialog open, but a category created above stays.
                myChannel = FillChannel(Me.txRSSUrl.Text, NewRssCategoryNodeID, Me.txUsername.Text, Me.txPassword.Text, CInt(Me.txRefresh.Text))
            Else
                myChannel = FillChannel(Atom2RSS(Me.txRSSUrl.Text), NewRssCategoryNodeID, Me.txUsername.Text, Me.txPassword.Text, CInt(Me.txRefresh.Text))
            End If

            RSSFeed2Database(myChannel, CInt(Me.txKeepItems.Text))

            ' The first root node whose text equals the category text becomes the parent of the
            ' new feed.
            For idx = 0 To HydraMain.treeRSS.Nodes.Count - 1

                If HydraMain.treeRSS.Nodes(idx).Text = Me.lkpType.Text Then
                    categoryNode = HydraMain.treeRSS.Nodes(idx)
                    Exit For
                End If

            Next

            Dim treevnode As New TreeNode
            treevnode.ImageIndex = 17
            ' For example, a channel with 10 items and the description "Daily" is shown as "Daily
            ' - 10/0".
            treevnode.Text = myChannel.Description & " - " & myChannel.Items.Count & "/0"
            treevnode.ToolTipText = myChannel.Address

            ' If no category node matches, the feed node is added at the root.
            If categoryNode Is Nothing Then
                HydraMain.treeRSS.Nodes.Add(treevnode)
            Else
                categoryNode.Nodes.Add(treevnode)
            End If


            'Create new treeview 1.0.7
            Dim treevnodelist As New TreeNode
            treevnodelist.ImageIndex = 17
            treevnodelist.Text = myChannel.Description & " - " & myChannel.Items.Count & "/0"
            treevnodelist.ToolTipText = myChannel.Address
            HydraMain.TreeRSSList.Nodes.Add(treevnodelist)

            HydraMain.rssFeeds.Add(myChannel.Address)
            ' The dialog closes only when every step above succeeds. Any exception shows its
            ' message and leaves the dialog open.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
