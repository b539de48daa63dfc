' Manages the RSS feed tree and the favorites tree of the main form, and starts search-provider
' recording. LoadRSS rebuilds three trees from the OLE DB database, converting Atom links to local
' RSS files through Atom2RSS, and then starts BackgroundWorker1. Dragging a URL over treeRSS
' stores it in draggedLink and selects the hovered node; dropping passes the link to
' AddChannelDragDrop, which opens the add-feed dialog for that node's type. Favorites are read
' from folders and .url files through GetUrl, imported from the Windows Favorites folder with
' their favicons, and opened through DisplayFavorite. The shared dragging and LoadingRSS flags
' keep clicks from opening feeds while a drag or a load is in progress.
Imports System.Xml
Imports System.Data.OleDb

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Cleared and then filled from the active browser page by btnCurrentPageAdd_Click when
    ''' provider recording starts.
    ''' </summary>
    Public SearchProviderDef As SearchProviderDefinition
    ''' <summary>
    ''' treeRSS_NodeMouseClick opens a feed only while this is False.
    ''' </summary>
    Private rightMouseRSS As Boolean
    ''' <summary>
    ''' True for the whole of LoadRSS. LoadRSS calls Application.DoEvents, so clicks can be handled
    ''' mid-load, and this flag stops them from opening feeds from half-built trees.
    ''' </summary>
    Private LoadingRSS As Boolean
    ''' <summary>
    ''' Feed links keyed by the feed record's first column. Atom feeds are stored as the path of
    ''' their converted temp file.
    ''' </summary>
    Public rssFeeds As New Collection
    ''' <summary>
    ''' Reset to "" whenever provider recording starts.
    ''' </summary>
    Public SearchString1 As String

    ''' <summary>
    ''' Enabled by LoadRSS just before BackgroundWorker1 starts, and the worker is made cancellable
    ''' at the same point.
    ''' </summary>
    Friend WithEvents btnStoprefreshRSS As DevComponents.DotNetBar.ButtonItem

    'handles dropping on rss items
    Private Sub treeRSS_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles treeRSS.DragDrop
        ' Uses the cursor position, not the event coordinates, to find the target. The link itself
        ' was already captured by treeRSS_DragOver.
        Try
            ' PointToClient turns screen coordinates into tree coordinates. GetNodeAt returns
            ' Nothing over empty space, which ends the drop without adding anything.
            Dim RSSPoint As Point = treeRSS.PointToClient(Cursor.Position)
            Dim dropnode As TreeNode = treeRSS.GetNodeAt(RSSPoint)
            If dropnode Is Nothing Then
                dragging = False
                Exit Sub
            End If
            ' While dragging is True, treeRSS_NodeMouseClick ignores clicks, so changing the
            ' selection and showing the dialog cannot also open a feed.
            dragging = True
            treeRSS.SelectedNode = dropnode
            AddChannelDragDrop(draggedLink)
            dragging = False
        Catch ex As Exception
        End Try


    End Sub

    Private Sub treeRSS_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles treeRSS.DragEnter, treefavorites.DragEnter
        ' Shared by treeRSS and treefavorites. It always offers Link; treeRSS_DragOver later sets
        ' None when the data holds no URL.
        e.Effect = DragDropEffects.Link
    End Sub

    Private Sub treeRSS_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeRSS.DragLeave, tabStrip1.DragLeave
        ' Also raised when a drag leaves the tab strip. In either case dragging is cleared so
        ' later clicks on treeRSS work again.
        dragging = False
    End Sub

    'handles return dragging on rss objects
    Private Sub treeRSS_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treeRSS.DragOver
        Dim RSSPoint As Drawing.Point
        Dim dropnode As TreeNode
        ' Both the "text" and "UniformResourceLocator" formats must be present; any other drag,
        ' such as plain text, falls to the None branch.
        Dim hasLink As Boolean = e.Data.GetDataPresent("text") AndAlso e.Data.GetDataPresent("UniformResourceLocator")
        If hasLink = True Then
            Try


                ' The URL format arrives as a MemoryStream of bytes, decoded as ASCII, so
                ' non-ASCII bytes become '?'. It is re-read on every DragOver and stored for
                ' treeRSS_DragDrop.
                Me.draggedLink = System.Text.Encoding.ASCII.GetString(CType(e.Data.GetData("UniformResourceLocator"), System.IO.MemoryStream).ToArray())
                RSSPoint = treeRSS.PointToClient(Cursor.Position)
                dropnode = treeRSS.GetNodeAt(RSSPoint)
                If dropnode Is Nothing Then
                    Exit Sub
                End If
                dragging = True
                ' Selecting the hovered node highlights the drop target as the pointer moves.
                ' AddChannelDragDrop later reads that selection.
                treeRSS.SelectedNode = dropnode
            Catch ex As Exception
                MessageBox.Show(ex.ToString())
            End Try

        Else
            ' Refuses the drop so treeRSS_DragDrop is never reached for data without a URL.
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub treeRSS_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles treeRSS.GiveFeedback
    End Sub
    ''' <summary>
    ''' Picks the feed category from the selected node and opens RSSAddFeed with it. A top-level
    ''' node is itself a feed type, while a feed node uses its parent. For example, dropping on
    ''' "Blog - 12/5" under "Tech" passes "Tech". Any error, including having no selected node, is
    ''' swallowed.
    ''' </summary>
    Private Sub AddChannelDragDrop(ByVal link As String)
        Dim feed As String
        feed = link
        Try
            ' Contains is case-sensitive here, so only links with lowercase "atom" are converted.
            ' If Atom2RSS fails it returns Nothing, and the original link is kept.
            If link.Contains("atom") Then
                Dim converted As String = Atom2RSS(link)
                If converted IsNot Nothing Then feed = converted
            End If
            If treeRSS.SelectedNode.Parent Is Nothing Then
                Dim AddFeedForm As New RSSAddFeed(treeRSS.SelectedNode.Text, feed)
                AddFeedForm.ShowDialog()
            Else
                Dim AddFeedForm As New RSSAddFeed(treeRSS.SelectedNode.Parent.Text, feed)
                AddFeedForm.ShowDialog()
            End If
        Catch ex As Exception
        End Try
    End Sub


    'handles clicking on RSS objects
    Private Sub treeRSS_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeRSS.NodeMouseClick
        Try
            ' Clicks that arrive while a drag is being handled are ignored entirely.
            If dragging = True Then Exit Sub
        Catch ex As Exception
        End Try
        ' The feed buttons are refreshed even when the click is then ignored because of loading or
        ' the right-mouse flag.
        EnableRSSButtons()
        If LoadingRSS = False And rightMouseRSS = False Then
            Try
                ' Top-level nodes are feed types, not feeds, so clicking one opens nothing.
                If IsNothing(e.Node.Parent) Then Exit Sub
                ' The tooltip holds the feed link set by LoadRSS. A link converted by Atom2RSS
                ' has RSSFromAtom in its file name, so it also matches here and opens in Atom mode.
                If e.Node.ToolTipText.ToUpper.Contains("ATOM") Then
                    ' The second argument selects the parse mode of frmRSS. The Tag marks the
                    ' window as an RSS window for CreateNewRSSFeed.
                    Dim Feednew As New frmRSS(e.Node.ToolTipText, "Atom")
                    Feednew.Tag = "RSS"
                    CreateNewRSSFeed(Feednew)

                Else
                    Dim Feednew As New frmRSS(e.Node.ToolTipText, "RSS")
                    Feednew.Tag = "RSS"
                    CreateNewRSSFeed(Feednew)
                End If
            Catch ex As Exception
                ' Failures while opening the feed window are shown to the user as a message.
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub treeRSS_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeRSS.AfterSelect
        ' The feed commands follow the selection (a click reports before it moves on Mono).
        EnableRSSButtons()
    End Sub

    'Responsable for loading RSS objects to the treeview
    Friend Sub LoadRSS()
        ' Rebuilds treeRSS with one node per FeedTypes row and a child node per RssFeeds row of
        ' that type, puts a flat copy of every feed in TreeRSSList, and adds one node per
        ' FeedFlags row to treeRSSVirtual. It then starts BackgroundWorker1.
        Dim rssDetails As New OleDbCommand
        Dim detailsReader As OleDbDataReader
        Dim FeedTypeData As New OleDbCommand
        Dim typeReader As OleDbDataReader
        Dim TreeCountCmd As New OleDbCommand
        Dim RSSCountCmd2 As New OleDbCommand
        Dim VirtualDetails As New OleDbCommand
        Dim HydraDBConnection As New OleDbConnection
        Dim virtualReader As OleDbDataReader
        Dim selectedNode As New TreeNode
        ' downloadedCount is every stored item of the feed, and readCount is those marked read.
        ' Both appear in the node label.
        Dim downloadedCount As Integer
        Dim readCount As Integer
        Dim T As New TreeNode, T2 As New TreeNode
        Dim counter As Integer = 0
        Dim virtualCounter As Integer = 0


        ' Any failing statement is skipped and execution continues with the next one. For example,
        ' a link that New System.Uri rejects only raises a skipped error, so the feed is still
        ' listed.
        On Error Resume Next
        LoadingRSS = True

        HydraDBConnection.ConnectionString = My.MySettings.Default.HydraDBConnectionString
        HydraDBConnection.Open()
        ' If Open failed, its error was skipped, so the state check is what stops the load. The
        ' flag is cleared first so clicks work again.
        If HydraDBConnection.State <> System.Data.ConnectionState.Open Then
            LoadingRSS = False
            HydraDBConnection.Dispose()
            Exit Sub
        End If
        FeedTypeData.Connection = HydraDBConnection
        rssDetails.Connection = HydraDBConnection
        FeedTypeData.CommandText = "SELECT * FROM FeedTypes"
        typeReader = FeedTypeData.ExecuteReader

        ' All three trees are cleared before refilling, so calling LoadRSS again replaces their
        ' contents.
        treeRSS.Nodes.Clear()
        TreeRSSList.Nodes.Clear()
        treeRSSVirtual.Nodes.Clear()

        While typeReader.Read()
            ' OLE DB binds ? placeholders by position, and the parameter name is ignored.
            ' FeedTypes column 0 is matched against RssFeeds.Type, and column 1 is the type's
            ' display name.
            rssDetails.CommandText = "SELECT * FROM RssFeeds WHERE Type = ?"
            rssDetails.Parameters.Clear()
            rssDetails.Parameters.AddWithValue("@Type", typeReader.Item(0))
            detailsReader = rssDetails.ExecuteReader
            Dim TypeNode As New TreeNode(typeReader.Item(1).ToString)
            ' Image 23 marks type nodes, 24 marks feeds and 22 marks flag nodes.
            TypeNode.ImageIndex = 23
            TypeNode.Text = typeReader.Item(1).ToString
            treeRSS.Nodes.Add(TypeNode)
            Dim link As String
            If detailsReader.HasRows Then
                While detailsReader.Read

                    link = detailsReader.Item("Address").ToString

                    TreeCountCmd.CommandText = "SELECT COUNT(*) As Counted From RSSItems WHERE RssFeedID = ?"
                    TreeCountCmd.Parameters.Clear()
                    TreeCountCmd.Parameters.AddWithValue("@RssID", detailsReader.Item("RssID"))
                    TreeCountCmd.Connection = HydraDBConnection
                    downloadedCount = CType(TreeCountCmd.ExecuteScalar(), Integer)
                    TreeCountCmd.Dispose()
                    ' Lets the UI process messages between per-feed count queries on long lists.
                    Application.DoEvents()



                    ' Items count as read only when their read column holds the text 'T'.
                    RSSCountCmd2.CommandText = "SELECT COUNT(*) As Counted From RSSItems WHERE ((RSSItems.RssFeedID = ?) AND (RSSItems.read = 'T'));"
                    RSSCountCmd2.Parameters.Clear()
                    RSSCountCmd2.Parameters.AddWithValue("@RssID", detailsReader.Item("RssID"))
                    RSSCountCmd2.Connection = HydraDBConnection
                    readCount = CType(RSSCountCmd2.ExecuteScalar(), Integer)
                    RSSCountCmd2.Dispose()

                    Dim uri As System.Uri
                    uri = New System.Uri(link)


                    ' Conversion runs after the counts, which were taken by feed ID, and runs on
                    ' every load. The converted temp-file path then becomes the tooltip, so the
                    ' feed opens from that file.
                    If link.Contains("atom") Then
                        Dim converted As String = Atom2RSS(link)
                        If converted IsNot Nothing Then link = converted
                    End If

                    ' Keyed by the feed's first column, which is the same value placed in both
                    ' nodes' Tag.
                    rssFeeds.Add(link, detailsReader.Item(0))

                    Dim ChildNode As New TreeNode
                    ChildNode.Tag = detailsReader.Item(0)
                    ChildNode.ImageIndex = 24
                    ' The label is "Title - stored/read", so a feed with 12 stored items, 5 of
                    ' them read, shows "Title - 12/5".
                    ChildNode.Text = detailsReader.Item("Title") & " - " & downloadedCount.ToString & "/" & readCount.ToString
                    ' treeRSS_NodeMouseClick passes this tooltip link to frmRSS.
                    ChildNode.ToolTipText = link
                    TypeNode.Nodes.Add(ChildNode)


                    ' TreeRSSList gets an identical node, with the same tag, text and link but
                    ' without the type grouping.
                    Dim ListNode As New TreeNode
                    ListNode.Tag = detailsReader.Item(0)
                    ListNode.ImageIndex = 24
                    ListNode.Text = detailsReader.Item("Title") & " - " & downloadedCount.ToString & "/" & readCount.ToString
                    ListNode.ToolTipText = link
                    TreeRSSList.Nodes.Add(ListNode)

                End While
            End If
            ' Closed before the next feed type runs a new query through the same rssDetails
            ' command.
            detailsReader.Close()
        End While
        typeReader.Close()
        VirtualDetails.Connection = HydraDBConnection
        VirtualDetails.CommandText = "SELECT * FROM FeedFlags"
        virtualReader = VirtualDetails.ExecuteReader

        If virtualReader.HasRows Then
            While virtualReader.Read()
                Dim vn As New TreeNode
                vn.ImageIndex = 22
                vn.Text = virtualReader.Item("FlagName")
                vn.Tag = virtualReader.Item("FeedItemFlagID")
                treeRSSVirtual.Nodes.Add(vn)
                ' readVirtual opens its own connection and appends the flag's item count, giving a
                ' label such as "FlagName/4".
                vn.Text += "/" & readVirtual(virtualReader.Item("FeedItemFlagID"))
            End While
        End If

        virtualReader.Close()
        ' If the worker is still busy from an earlier load, RunWorkerAsync raises an error that is
        ' skipped, and the running refresh continues.
        BackgroundWorker1.WorkerSupportsCancellation = True
        btnStoprefreshRSS.Enabled = True
        BackgroundWorker1.RunWorkerAsync()
        LoadingRSS = False
        HydraDBConnection.Close()
        HydraDBConnection.Dispose()

    End Sub
    ''' <summary>
    ''' Counts RSSFlags rows with the given FlagID on a separate connection. The integer is
    ''' concatenated straight into the SQL. On any error the function returns 0, the default value
    ''' of its return.
    ''' </summary>
    Private Function readVirtual(ByVal FlagID As Int32) As Integer
        Dim VirtualConnection As New OleDbConnection, VirtCommand As New OleDbCommand
        Try
            VirtualConnection.ConnectionString = My.Settings.HydraDBConnectionString
            VirtualConnection.Open()
            VirtCommand.CommandText = "SELECT COUNT(*) As Counted From RSSFlags WHERE FlagID = " & FlagID
            VirtCommand.Connection = VirtualConnection
            Dim VirtualCounted As Integer = CType(VirtCommand.ExecuteScalar(), Integer)
            VirtCommand.Dispose()
            Application.DoEvents()
            VirtualConnection.Close()
            VirtualConnection.Dispose()
            readVirtual = VirtualCounted
        Catch ex As Exception
        Finally
            VirtualConnection.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Runs the EXSLT stylesheet under StartupPath\RSS\xslt over the Atom source and writes RSS to
    ''' StartupPath\Temp, returning that path. The name is "RSSFromAtom" plus the source's hash code
    ''' as eight uppercase hex digits, so a hash of 255 gives RSSFromAtom000000FF.xml. It returns
    ''' Nothing on any failure.
    ''' </summary>
    Friend Function Atom2RSS(ByVal AtomPath As String) As String
        Try
            Dim xslpath As String
            Dim TempFileName As String
            Dim transform As New Mvp.Xml.Exslt.ExsltTransform
            xslpath = Application.StartupPath + "\RSS\xslt\atomtorss2.xslt"
            TempFileName = "RSSFromAtom" & AtomPath.GetHashCode().ToString("X8") & ".xml"
            transform.SupportedFunctions = Mvp.Xml.Exslt.ExsltFunctionNamespace.All
            transform.MultiOutput = False
            transform.Load(xslpath)
            ' AtomPath may be a URL or a file path. Each source gets its own temp file, so a
            ' later conversion of the same source replaces its earlier one.
            transform.Transform(AtomPath, Application.StartupPath + "\Temp\" & TempFileName)
            transform = Nothing
            Return Application.StartupPath + "\Temp\" & TempFileName
        Catch
        End Try
    End Function
    ''' <summary>
    ''' True when the folder holds at least one file or subfolder. FavInitFolders uses it to decide
    ''' which folder nodes can expand.
    ''' </summary>
    Private Function HasFiles(ByVal path As String) As Boolean
        '===============================
        ' CHECK IF FOLDER IS NOT EMPTY
        '===============================
        Dim MyArr As String()
        On Error Resume Next
        MyArr = System.IO.Directory.GetFiles(path)
        If MyArr.Length > 0 Then Return True
        MyArr = System.IO.Directory.GetDirectories(path)
        If MyArr.Length > 0 Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Adds a root node in treefavorites for each subfolder of path, named by its last path
    ''' segment, then adds the files of path. Only non-empty folders get their full path as Tag, so
    ''' treeFavorites_BeforeExpand loads nothing for empty ones.
    ''' </summary>
    Private Sub FavInitFolders(ByVal path As String)
        '===============================
        ' INITIALIZE FOLDER STRUCTURE
        '===============================
        Dim myArr As String()
        Dim entry As String
        Dim strArr As String()
        ' A path with more than 255 segments overflows this Byte, and the inner Try skips that
        ' folder.
        Dim endIndex As Byte
        Dim folder As TreeNode
        Try
            myArr = System.IO.Directory.GetDirectories(path)
            For Each entry In myArr
                ' cut string and create nodes
                Try
                    ' The last element of the split is the folder name, so "C:\Fav\News" yields
                    ' "News".
                    strArr = Split(entry, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Text)
                    endIndex = UBound(strArr)
                    folder = treefavorites.Nodes.Add(strArr(endIndex))
                    If HasFiles(entry) = True Then
                        folder.Tag = entry
                    End If
                Catch
                End Try
            Next
        Catch
        End Try
        FavInitFiles(path)
    End Sub
    Private Sub FavInitFiles(ByVal path As String)
        '============================================
        ' INITIALIZE FILES AND LOAD THEM INTO TREEVIEW
        '===========================================
        Dim myArr As String()
        Dim entry As String
        Dim MyNode As TreeNode
        Dim strArr As String()
        Dim FileNav As System.IO.FileInfo
        Try
            myArr = System.IO.Directory.GetFiles(path)
            For Each entry In myArr
                ' The test runs case-insensitively over the whole path, so desktop.ini is skipped,
                ' and so is any file whose folder name contains ".ini".
                If InStr(entry, ".ini", CompareMethod.Text) Then
                Else
                    FileNav = New System.IO.FileInfo(entry)
                    ' The text before ".url" is the display name: "Example.url" gives "Example",
                    ' and a name without ".url" stays whole.
                    strArr = Split(FileNav.Name, ".url", -1, CompareMethod.Text)
                    MyNode = treefavorites.Nodes.Add(strArr(0))
                    ' The Tag holds the link, or Nothing when GetUrl cannot read it.
                    MyNode.Tag = GetUrl(entry)
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Copies the Windows Favorites folder into the "IE Favorites" category. Each top-level folder
    ''' becomes a group holding its own files and those of its direct subfolders, and loose root
    ''' files go to "Uncategorized". Folders deeper than that are not read. Each entry's favicon is
    ''' saved before AddToFavorites is called.
    ''' </summary>
    Public Sub ImportIEFavorites()

        ' A failing statement for one favorite, such as a bad URL or a missing icon, is skipped,
        ' and execution continues with the next statement.
        On Error Resume Next

        Dim IEfiles As String()
        Dim IEfile As String
        Dim fini As System.IO.FileInfo
        Dim URLLink As String

        Dim IEdir As String
        Dim IEPath As String()
        Dim IEcategory As String


        Dim IESubdir As String
        Dim IESubpaths As String()
        Dim IESubFiles As String()
        Dim IESubfile As String

        Dim favic As Bitmap
        Dim hostName As String
        Dim iconFile As String
        Dim icon As Icon
        Dim favpics As String

        IEfiles = System.IO.Directory.GetDirectories(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
        AddCategory("IE Favorites")
        For Each IEdir In IEfiles
            'Give me path and I show you files
            IEPath = Split(IEdir, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Text)
            ' The last segment of the folder path is the group name.
            Dim lastIndex As Int16 = CShort(UBound(IEPath))
            AddGroup("IE Favorites", IEPath(lastIndex))
            IEcategory = IEPath(lastIndex)
            IESubpaths = System.IO.Directory.GetDirectories(IEdir)
            If Not IESubpaths Is Nothing Then
                For Each IESubdir In IESubpaths
                    IESubFiles = System.IO.Directory.GetFiles(IESubdir)
                    For Each IESubfile In IESubFiles
                        fini = New System.IO.FileInfo(IESubfile)
                        IEPath = Split(fini.Name, ".url", -1, CompareMethod.Text)
                        URLLink = GetUrl(IESubfile)
                        Dim uri As New System.Uri(URLLink)
                        hostName = uri.Host.ToString
                        icon = frmBrowser.getfavicon(uri.OriginalString, hostName)
                        ' Icons are named by host alone, so favorites on the same host share one
                        ' file, and each save overwrites it.
                        iconFile = hostName & ".ico"
                        favic = icon.ToBitmap
                        favpics = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & iconFile
                        favic.Save(favpics)
                        favic.Dispose()
                        icon.Dispose()
                        ' The same current time is passed for both date arguments.
                        AddToFavorites(URLLink, "IE Favorites", Date.Now.ToString, Date.Now.ToString, IEcategory, IEPath(0), "", iconFile)
                        Application.DoEvents()
                    Next
                Next
            End If
            IESubFiles = System.IO.Directory.GetFiles(IEdir)
            For Each IESubfile In IESubFiles
                fini = New System.IO.FileInfo(IESubfile)
                IEPath = Split(fini.Name, ".url", -1, CompareMethod.Text)
                URLLink = GetUrl(IESubfile)
                Dim uri As New System.Uri(URLLink)
                hostName = uri.Host.ToString
                icon = frmBrowser.getfavicon(uri.OriginalString, hostName)
                iconFile = hostName & ".ico"
                favic = icon.ToBitmap
                favpics = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & iconFile

                favic.Save(favpics)
                favic.Dispose()
                icon.Dispose()
                AddToFavorites(URLLink, "IE Favorites", Date.Now.ToString, Date.Now.ToString, IEcategory, IEPath(0), "", iconFile)
                Application.DoEvents()
            Next
        Next
        IEfiles = System.IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
        ' Loose files directly in the Favorites folder go to the "Uncategorized" group.
        AddGroup("IE Favorites", "Uncategorized")
        For Each IEfile In IEfiles
            fini = New System.IO.FileInfo(IEfile)
            IEPath = Split(fini.Name, ".url", -1, CompareMethod.Text)
            URLLink = GetUrl(IEfile)
            Dim uri As New System.Uri(URLLink)
            hostName = uri.Host.ToString
            icon = frmBrowser.getfavicon(uri.OriginalString, hostName)
            iconFile = hostName & ".ico"
            favic = icon.ToBitmap
            favpics = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & iconFile
            favic.Save(favpics)
            favic.Dispose()
            icon.Dispose()
            AddToFavorites(URLLink, "IE Favorites", Date.Now.ToString, Date.Now.ToString, "Uncategorized", IEPath(0), "", iconFile)
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Handles left clicks only. From a TreeView it opens the selected node's Tag, skipping empty
    ''' tags; from any other control it opens that control's own Tag. Members are late-bound.
    ''' </summary>
    Public Sub clickonfavorite1(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If e.Button = MouseButtons.Left Then
                If TypeOf (sender) Is TreeView Then
                    If sender.SelectedNode.Tag <> "" Then
                        DisplayFavorite(sender.SelectedNode.Tag)
                    End If
                Else
                    DisplayFavorite(sender.Tag)
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub treefavorites_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles treefavorites.KeyUp
        'delete a favorite if you press delete
        Try
            ' The Tag marks the node kind: "Group" and "Category" delete those records, and
            ' anything else is deleted as a favorite by its text. The node is removed only after a
            ' Yes answer, and with no selection the error is swallowed.
            If e.KeyData = Keys.Delete Then
                If treefavorites.SelectedNode.Tag = "Group" Then
                    If DevComponents.DotNetBar.MessageBoxEx.Show(msgDeleteFavorite.Text & treefavorites.SelectedNode.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        DeleteGroup(treefavorites.SelectedNode.Text, CurUserName)
                        treefavorites.SelectedNode.Remove()
                    End If
                ElseIf treefavorites.SelectedNode.Tag = "Category" Then
                    If DevComponents.DotNetBar.MessageBoxEx.Show(msgDeleteFavorite.Text & treefavorites.SelectedNode.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        DeleteCategory(treefavorites.SelectedNode.Text, CurUserName)
                        treefavorites.SelectedNode.Remove()
                    End If
                Else
                    If DevComponents.DotNetBar.MessageBoxEx.Show(msgDeleteFavorite.Text & treefavorites.SelectedNode.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        DeleteFavorite(treefavorites.SelectedNode.Text)
                        treefavorites.SelectedNode.Remove()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub treeFavorites_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treefavorites.NodeMouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Left click opens the node's Tag. Right click only selects the node, so menu commands
            ' act on it.
            DisplayFavorite(CStr(e.Node.Tag))
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            treefavorites.SelectedNode = e.Node
        End If
    End Sub
    Public Sub DisplayFavorite(ByVal s As String)
        Try
            ' Group and category marker tags are not URLs and are ignored. The order matters: with
            ' an RSS window active a new tab always opens, Ctrl forces a new tab, an active
            ' browser navigates in place, and anything else opens a new tab.
            If s <> "Group" And s <> "Category" Then
                If TypeOf (Me.ActiveMdiChild) Is frmRSS Then
                    CreateNewTab(s)
                ElseIf My.Computer.Keyboard.CtrlKeyDown Then
                    CreateNewTab(s)
                ElseIf TypeOf (Me.ActiveMdiChild) Is frmBrowser Then
                    activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                    activeDoc.wb.Navigate2(s)
                Else
                    CreateNewTab(s)
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub treeFavorites_BeforeExpand(ByVal sender As System.Object, ByVal e As TreeViewCancelEventArgs)
        On Error Resume Next
        ' Only folder nodes tagged by FavInitFolders carry a path to load.
        If Not (e.Node.Tag Is Nothing) Then
            FavInitFolders(CStr(e.Node.Tag))
        End If
    End Sub
    ''' <summary>
    ''' Reads every line into a throwaway ListBox and takes the second one, expecting the section
    ''' header first and "URL=..." second. With fewer lines or no "URL=", the caught error makes it
    ''' return Nothing. The reader and stream are closed in Finally.
    ''' </summary>
    Private Function GetUrl(ByVal mPath As String) As String
        'checks for favorites and returns their link
        Dim fileStrm As IO.FileStream
        Dim rdr As IO.StreamReader
        Dim lb As ListBox
        Dim line As String
        Dim urlParts() As String
        Try

            fileStrm = New IO.FileStream(mPath, IO.FileMode.Open)
            rdr = New IO.StreamReader(fileStrm)
            lb = New ListBox()
            lb.Items.Clear()
            Do
                line = rdr.ReadLine
                If Not line Is Nothing Then lb.Items.Add(line)
            Loop While Not line Is Nothing
            urlParts = Split(CStr(lb.Items(1)), "URL=", -1, CompareMethod.Text)
            Return urlParts(1)
        Catch ex As Exception
        Finally
            If rdr IsNot Nothing Then rdr.Close()
            If fileStrm IsNot Nothing Then fileStrm.Close()
            fileStrm = Nothing
            rdr = Nothing
            lb = Nothing
        End Try
        Return Nothing
    End Function
    Private Sub btnFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFavorites.Click
        FavoritesManager.ShowDialog()
    End Sub

    Private Sub HomeCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomeCategory.Click
        Try  ' //Loading while no tabs are loaded, so nothing is save on my file.
            LoadingTabs = True
            LoadDefaultPreset()
            LoadingTabs = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnHydraCleaner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHydraCleaner.Click
        frmCleaner.ShowDialog()
    End Sub

    Friend Function GetSelectedText(ByRef wb As exBrowser) As String

        ' Returns the text of the page's current selection through the MSHTML selection range, or
        ' "" when nothing is selected.
        On Error Resume Next

        Dim domDoc2 As mshtml.IHTMLDocument2 = CType(wb.Document.DomDocument, mshtml.IHTMLDocument2)
        Dim sel As mshtml.IHTMLSelectionObject = domDoc2.selection
        Dim rg As mshtml.IHTMLTxtRange = CType(sel.createRange(), mshtml.IHTMLTxtRange)

        If rg.text <> "" Then
            GetSelectedText = rg.text
        Else
            GetSelectedText = ""
        End If
        rg = Nothing
        sel = Nothing
        domDoc2 = Nothing

    End Function

    ''' <summary>
    ''' Starts recording a search provider on the active browser: it clears the definition, fills it
    ''' from the page, resets the typed-search state and hooks key and completion handlers that
    ''' wbr_key and wbr_complete use.
    ''' </summary>
    Private Sub btnCurrentPageAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurrentPageAdd.Click
        Try
            ' Disabled first, so a second click cannot attach the same handlers again while
            ' recording.
            btnCurrentPageAdd.Enabled = False
            With SearchProviderDef
                .Description = ""
                .Domain = ""
                .ShortName = ""
                .Template = ""
                .Url = ""
            End With
            ' TryCast gives Nothing when the active child is not a browser. Then nothing is
            ' hooked, but the stop button is still enabled.
            activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then
                SearchProviderDef.Description = activeDoc.wb.DocumentTitle
                SearchProviderDef.ShortName = activeDoc.wb.Document.Title
                SearchProviderDef.Url = activeDoc.wb.Document.Url.ToString
                SearchString = ""
                SearchString1 = ""
                numOfChars = 0
                AddHandler activeDoc.wb.PreviewKeyDown, AddressOf wbr_key
                AddHandler activeDoc.wb.DocumentCompleted, AddressOf wbr_complete
            End If
            btnStopRecordingProvider.Enabled = True
        Catch
        End Try
    End Sub
End Class
