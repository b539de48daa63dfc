' Drives the browser window's tab strip and ribbon. Per-user lists (search history, blocked ad and
' popup entries) are read from Chilkat XML files in the profile folder into shared fields. Mouse
' gestures arrive through a message filter and are mapped to tab and navigation actions. Tab
' events keep the window title, address box, Back menu and feed menu in step with the active
' browser child, and the zoom and font buttons act on that child's document through script or
' editing commands. Many handlers swallow errors through On Error Resume Next or empty Catch
' blocks, so a failure partway through leaves partial results instead of raising.
Imports System.IO.Path
Imports System.Drawing.Printing
Imports System.Windows.Forms.Keys
Imports System.Text
Imports Microsoft.Win32
Imports System.Resources
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.IntegerInput
Imports RSS.NET
Imports System.Xml

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "Global Declarations"

    Friend UseGestures As Boolean
    Friend SpeedBrowsing As Boolean
    ''' <summary>
    ''' Reset to False at the start of every GestureType call and set True only when the gesture
    ''' matched one of the handled cases, so it reports whether the last gesture did anything.
    ''' </summary>
    Public GestureMade As Boolean
    ''' <summary>
    ''' Held True while a preset or the default preset is opening its tabs, and set back to False
    ''' afterwards.
    ''' </summary>
    Public LoadingTabs As Boolean
    ''' <summary>
    ''' Set to the name of the preset most recently opened from the presets ribbon.
    ''' </summary>
    Public curCategory As String
    ''' <summary>
    ''' Text collected elsewhere and moved into typedItems by ProcessClick on the next left click;
    ''' numOfChars is reset to 0 at the same time.
    ''' </summary>
    Public SearchString As String
    Public numOfChars As Integer
    Public newLogin As New clAutoLogins
    Public typedItems As New Collection
    ''' <summary>
    ''' dragging and draggedLink pass state from DragOver to DragDrop: DragOver stores the URL and
    ''' sets the flag, and DragDrop opens the link and clears the flag.
    ''' </summary>
    Public dragging As Boolean
    Public draggedLink As String
    ''' <summary>
    ''' Count of feed links found on the page by the last DetectFeeds run; it decides whether the
    ''' feed button stays enabled.
    ''' </summary>
    Public NumFeeds As Integer
    ''' <summary>
    ''' Entries loaded by LoadAdsFilter and LoadPopupsFilter; each load clears its collection first,
    ''' so reloading replaces rather than appends.
    ''' </summary>
    Public adsFilter As New Collection
    Public PopupsFilter As New Collection
#End Region
#Region "Searchitems"
    ''' <summary>
    ''' Rebuilds the search box's drop-down from the profile's search-items file. Each child element
    ''' of the root holds one encrypted entry, which is decrypted with CurEncText before being
    ''' added. Empty elements are skipped. If an entry fails partway through, the entries added
    ''' before it stay and the rest are dropped, because the Catch ends the loop.
    ''' </summary>
    Public Sub readSearchItems()
        Try
            Dim xmlTemp As New Chilkat.Xml
            Dim StoredItem As Chilkat.Xml
            ' The list is reset first, so a missing or unreadable file leaves it empty rather than
            ' stale.
            txSearchBox.Items.Clear()

            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml") = True Then
                xmlTemp.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml")
                ' Entries are the root's direct children, walked through NextSibling until
                ' Nothing; nested elements are not visited.
                StoredItem = xmlTemp.FirstChild
                Dim Items As String
                Do Until StoredItem Is Nothing
                    Items = StoredItem.Content
                    If Items <> "" Then
                        txSearchBox.Items.Add(mEncryption.Decrypt(Items, CurEncText))
                    End If
                    StoredItem = StoredItem.NextSibling
                Loop
            End If
            xmlTemp.Dispose()

        Catch

        End Try
    End Sub
#End Region
#Region "RSS"
    ''' <summary>
    ''' Fills the feed button's submenu with the page's feed links. Only elements whose Type
    ''' attribute is exactly "application/rss+xml" count. The submenu is cleared before the
    ''' SpeedBrowsing check, so in that mode the old list is still removed but nothing is added. If
    ''' the page walk throws, the items found so far stay and the button stays enabled.
    ''' </summary>
    Public Sub DetectFeeds(ByVal wb As exBrowser)
        btnRSSDetect.SubItems.Clear()
        If SpeedBrowsing = True Then
            Exit Sub
        End If
        NumFeeds = 0
        Dim btnSub As ButtonItem
        btnRSSDetect.Enabled = True
        Try
            Dim link As System.Windows.Forms.HtmlElement
            For Each link In wb.Document.All
                If link.GetAttribute("Type") = "application/rss+xml" Then
                    NumFeeds = NumFeeds + 1
                    Dim theLink As String = link.GetAttribute("href")
                    If theLink.StartsWith("/") Then theLink = "http://" & wb.Document.Domain & theLink
                    btnSub = New ButtonItem
                    btnSub.Text = link.GetAttribute("title") & " ::: " & theLink
                    ' The Tag keeps the bare URL so that addrssToList can read it back without
                    ' parsing the " ::: " display text.
                    btnSub.Tag = theLink
                    AddHandler btnSub.Click, AddressOf addrssToList
                    btnRSSDetect.SubItems.Add(btnSub)
                End If
            Next
            link = Nothing
            ' The button was enabled before the walk; it is turned off again only when the walk
            ' completes with no feeds found.
            If NumFeeds = 0 Then btnRSSDetect.Enabled = False
            Exit Sub
        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Click handler for each feed entry: opens the add-feed dialog modally, passing "Business" and
    ''' the URL taken late-bound from the clicked item's Tag.
    ''' </summary>
    Private Sub addrssToList(ByVal sender As Object, ByVal e As EventArgs)
        Dim newFeed As New RSSAddFeed("Business", sender.tag.ToString)
        newFeed.ShowDialog()

    End Sub
#End Region
#Region "Gestures"

    Public WithEvents GestureFilter As Gestures.GestureFilter

    ''' <summary>
    ''' Forwards each gesture from the filter to GestureType and marks it accepted.
    ''' </summary>
    Public Sub GestureFilter_MouseGesture(ByVal sender As Object, ByVal args As Gestures.GestureEventArgs) Handles GestureFilter.Gestures
        GestureType(args.GestureType)
        args.AcceptGesture = True
    End Sub

    ''' <summary>
    ''' Maps a gesture direction to an action on the tab strip or the active MDI child. Unknown
    ''' gestures fall to Case Else and leave GestureMade False. The outer Try discards any error
    ''' from the actions, so a failed action shows nothing to the user.
    ''' </summary>
    Public Sub GestureType(ByVal gesture As Gestures.GestureType)

        Try
            GestureMade = False
            Dim msgResult As String
            Select Case gesture

                Case Gestures.GestureType.Up

                    CreateNewTab("about:blank")
                    GestureMade = True

                ' Down moves the selection one tab to the left; on the first tab (index 0) the
                ' user gets a message and the selection does not change.
                Case Gestures.GestureType.Down
                    GestureMade = True
                    If tabStrip1.SelectedTabIndex > 0 Then
                        tabStrip1.SelectedTabIndex = tabStrip1.SelectedTabIndex - 1
                    Else
                        MessageBoxEx.Show(msgGesturecannotbeperformed.Text)
                    End If

                ' Left calls GoForward and Right calls GoBack on the active child's browser; with
                ' no active child both do nothing but still count as a made gesture.
                Case Gestures.GestureType.Left
                    GestureMade = True
                    activeDoc = Me.ActiveMdiChild
                    If activeDoc IsNot Nothing Then activeDoc.wb.GoForward()

                Case Gestures.GestureType.Right
                    GestureMade = True
                    activeDoc = Me.ActiveMdiChild
                    If activeDoc IsNot Nothing Then
                        activeDoc.wb.GoBack()
                    End If

                Case Gestures.GestureType.UpAndRight

                    GestureMade = True
                    activeDoc = Me.ActiveMdiChild
                    If activeDoc IsNot Nothing Then activeDoc.wb.ShowPrintPreviewDialog()

                ' LoadingTabs brackets the default-preset load; if LoadDefaultPreset throws, the
                ' inner Catch skips the reset and the flag stays True.
                Case Gestures.GestureType.RightAndUp

                    GestureMade = True
                    Try
                        LoadingTabs = True
                        LoadDefaultPreset()
                        LoadingTabs = False
                    Catch

                    End Try

                Case Gestures.GestureType.LeftAndUp

                    GestureMade = True

                    Try
                        activeDoc = Me.ActiveMdiChild
                        If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2(My.Settings.Home)
                    Catch

                    End Try
                Case Gestures.GestureType.UpAndLeft

                    GestureMade = True
                    activeDoc = Me.ActiveMdiChild
                    If activeDoc IsNot Nothing Then activeDoc.wb.ShowSaveAsDialog()

                ' Asks before exiting; choosing No shows a second message explaining the exit
                ' gesture.
                Case Gestures.GestureType.DownAndRight

                    GestureMade = True
                    msgResult = MessageBoxEx.Show(msgExitApplication.Text, CStr(msgExitApplication.Tag), _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    ' The result is held as a String ("6" for Yes, "7" for No), so comparing it with
                    ' DialogResult.Yes and DialogResult.No is numeric.
                    If msgResult = DialogResult.Yes Then
                        Application.Exit()
                    ElseIf msgResult = DialogResult.No Then
                        MessageBoxEx.Show(msgGestureExitInfo.Text, "Gestures", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                ' Closes whatever MDI child is active, whether or not it is a browser.
                Case Gestures.GestureType.RightAndDown
                    GestureMade = True
                    If Not Me.ActiveMdiChild Is Nothing Then
                        Me.ActiveMdiChild.Close()
                    End If

                Case Gestures.GestureType.LeftAndDown

                    GestureMade = True
                    Configurator.ShowDialog()

                Case Gestures.GestureType.DownAndLeft

                    GestureMade = True
                    Dim favorites As New FavoritesManager()
                    favorites.ShowDialog()
                Case Else

            End Select
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Each True call creates a new filter, stores it in GestureFilter (which wires its events
    ''' through WithEvents) and registers it with the application. False unregisters whatever filter
    ''' that field holds at that moment. On Error Resume Next hides any error from either call.
    ''' </summary>
    Public Sub EnableGestures(ByVal MEnabled As Boolean)
        On Error Resume Next
        If MEnabled = True Then
            GestureFilter = New Gestures.GestureFilter
            Application.AddMessageFilter(GestureFilter)
        ElseIf MEnabled = False Then
            Application.RemoveMessageFilter(GestureFilter)
        End If
    End Sub
    ''' <summary>
    ''' Applies the saved My.Settings.UseGestures value rather than the UseGestures field.
    ''' </summary>
    Private Sub EnableGesturing()
        If My.Settings.UseGestures = True Then
            EnableGestures(True)
        Else
            EnableGestures(False)
        End If
    End Sub
#End Region
#Region "Loads"
    ''' <summary>
    ''' Loads the profile's blocked-ads list in the same way as readSearchItems, but each non-empty
    ''' element's content is stored as-is without decryption. A missing file leaves the collection
    ''' empty.
    ''' </summary>
    Friend Sub LoadAdsFilter()
        adsFilter.Clear()
        Try
            Dim adsXml As New Chilkat.Xml
            Dim StoredItem As Chilkat.Xml
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\blockedads.xml") = True Then
                adsXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\blockedads.xml")
                StoredItem = adsXml.FirstChild
                Dim Items As String
                Do Until StoredItem Is Nothing
                    Items = StoredItem.Content
                    If Items <> "" Then
                        adsFilter.Add(Items)
                    End If

                    StoredItem = StoredItem.NextSibling
                Loop
            End If
            adsXml.Dispose()

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Same loading pattern as LoadAdsFilter, reading the blocked-popups file into PopupsFilter.
    ''' </summary>
    Friend Sub LoadPopupsFilter()
        PopupsFilter.Clear()

        Try
            Dim popupsXml As New Chilkat.Xml
            Dim StoredItem As Chilkat.Xml
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\blockedpopups.xml") = True Then
                popupsXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\blockedpopups.xml")
                StoredItem = popupsXml.FirstChild
                Dim Items As String
                Do Until StoredItem Is Nothing
                    Items = StoredItem.Content
                    If Items <> "" Then
                        PopupsFilter.Add(Items)
                    End If
                    StoredItem = StoredItem.NextSibling
                Loop
            End If
            popupsXml.Dispose()

        Catch

        End Try
    End Sub
#End Region
#Region "Tabs"
    Private Sub Timer1_Tick( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Timer1.Tick


    End Sub
    ''' <summary>
    ''' A double-click anywhere on the strip opens a blank tab.
    ''' </summary>
    Private Sub tabStrip1_DoubleClick( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles tabStrip1.DoubleClick

        CreateNewTab("about:Blank")
    End Sub


    ''' <summary>
    ''' Opens the URL that DragOver stored. If DragOver never saw a URL format, draggedLink holds
    ''' whatever it held before.
    ''' </summary>
    Private Sub tabStrip1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tabStrip1.DragDrop
        On Error Resume Next
        CreateNewTab(draggedLink)
        dragging = False
    End Sub
    ''' <summary>
    ''' Offers a link drop for every drag as it enters; DragOver then narrows this to None when no
    ''' URL format is present.
    ''' </summary>
    Private Sub tabStrip1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tabStrip1.DragEnter
        e.Effect = DragDropEffects.Link
    End Sub
    Private Sub tabStrip1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tabStrip1.DragOver

        If e.Data.GetDataPresent("UniformResourceLocator") Then
            Try
                ' The URL is read from the "UniformResourceLocator" drag format as a stream of
                ' ASCII bytes. The result waits
                ' in draggedLink until DragDrop.
                draggedLink = Encoding.ASCII.GetString(DirectCast(e.Data.GetData("UniformResourceLocator"), System.IO.MemoryStream).ToArray())
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try

            dragging = True

        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Right-click selects the tab under the pointer before any context menu uses the selection.
    ''' </summary>
    Private Sub tabStrip1_MouseClick( _
    ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs _
    ) Handles tabStrip1.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim tab As DevComponents.DotNetBar.TabItem = tabStrip1.HitTest(e.X, e.Y)
            tabStrip1.SelectedTab = tab
        End If

    End Sub
    ''' <summary>
    ''' Handles the same MouseClick event as the handler above; each one acts only on its own
    ''' button, so they do not overlap.
    ''' </summary>
    Private Sub tabStrip1_MiddleClick( _
    ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs _
    ) Handles tabStrip1.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            CreateNewTab(Homepage)
        Else

        End If
    End Sub

    ''' <summary>
    ''' Brings the window in step with the newly selected browser child: window title, tab tooltip
    ''' and address box from its URL, Back and Forward enabled from its history, its icon on the
    ''' tab, then the Back menu and the feed menu rebuilt. Children that are not frmBrowser are
    ''' ignored. Under On Error Resume Next, a failing step such as a missing Document is skipped
    ''' and the remaining steps still run.
    ''' </summary>
    Private Sub tabStrip1_SelectedTabChanged( _
    ByVal sender As Object, _
    ByVal e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabStrip1.SelectedTabChanged
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                Me.Text = "Hydra ::: " & activeDoc.Text
                e.NewTab.Tooltip = activeDoc.wb.Url.ToString
                activeDoc.WindowState = FormWindowState.Maximized
                txAddress.ComboBoxEx.Text = activeDoc.wb.Url.ToString
                btnBack.Enabled = activeDoc.wb.CanGoBack
                btnForward.Enabled = activeDoc.wb.CanGoForward
                ' Lets pending window messages run before the document title is read.
                Application.DoEvents()
                Dim mText As String = activeDoc.wb.Document.Title
                Dim shortText As String
                If mText.Length > 30 Then
                    shortText = mText.Substring(0, 29) & "..."
                Else
                    shortText = mText
                End If
                e.NewTab.Icon = activeDoc.Icon
                BackHistory(activeDoc.wb)
                DetectFeeds(activeDoc.wb)
            Else
                e.NewTab.Tooltip = Me.ActiveMdiChild.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the Back drop-down from the browser's Tag, read as space-separated URLs. Each entry
    ''' is inserted at index 0, so the order is reversed: a Tag of "a b c" gives the menu c, b, a
    ''' from the top. Empty pieces from repeated spaces are skipped. Each item's click goes to
    ''' clickonfavorite with the URL in Tag.
    ''' </summary>
    Public Sub BackHistory(ByVal w As exBrowser)

        btnBack.SubItems.Clear()

        Dim historyText As String = w.Tag.ToString
        Dim MyWords() As String = historyText.Split(New Char() {" "c})
        Dim AWord As String
        For Each AWord In MyWords
            If AWord <> "" Then
                Dim menuItem As New ButtonItem
                menuItem.Text = AWord
                menuItem.Tag = AWord
                AddHandler menuItem.Click, AddressOf clickonfavorite
                Me.btnBack.SubItems.Add(menuItem, 0)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the preset whose name attribute matches the clicked item's text. Every browser child
    ''' is closed first, then one new browser is created for each child element of the preset,
    ''' navigating to that element's "url" child. Exit Do stops at the first matching preset. Every
    ''' MDI child is then repainted and LoadingTabs is cleared.
    ''' </summary>
    Private Sub ribPresets_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ribPresets.ItemClick
        On Error Resume Next
        LoadingTabs = True
        'Load Presets
        If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") = True Then
            Dim presetsXml As New Chilkat.Xml()
            presetsXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
            Dim StoredItem As Chilkat.Xml = presetsXml.FirstChild
            Do Until StoredItem Is Nothing
                If sender.Text = StoredItem.GetAttrValue("name") Then
                    Dim mdiForm As Form
                    For Each mdiForm In Me.MdiChildren
                        If TypeOf mdiForm Is frmBrowser Then
                            mdiForm.Close()
                        End If
                    Next mdiForm

                    curCategory = sender.text

                    Dim Items As New Chilkat.Xml
                    Items = StoredItem.FirstChild
                    Dim tabUrl As String
                    Do Until Items Is Nothing
                        tabUrl = Items.GetChildContent("url")
                        Dim newDoc As New frmBrowser()
                        newDoc.wb.Navigate2(tabUrl)
                        CreateNewBrowser(newDoc)
                        Items = Items.NextSibling
                    Loop
                    Exit Do
                End If
                StoredItem = StoredItem.NextSibling
            Loop
            StoredItem.Dispose()
            presetsXml.Dispose()
        End If
        For I As Integer = 0 To Me.MdiChildren.Length - 1
            Me.MdiChildren(I).Update()
        Next

        LoadingTabs = False
    End Sub
#End Region
#Region "Ribbon Controls"

    ''' <summary>
    ''' Zooms by script on document.body.style: the first click sets 110%, and later clicks add 10
    ''' to the number parseInt reads from the current value, so "110%" becomes "120%".
    ''' </summary>
    Private Sub btnZoomIn_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoomIn.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom',(parseInt(z)+10)+'%');}else s.setAttribute('zoom','110%');")
        End If
    End Sub
    ''' <summary>
    ''' Mirror of zoom in: 90% on the first click, then 10 points lower each time, so "90%" becomes
    ''' "80%".
    ''' </summary>
    Private Sub btnZoomOut_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoomOut.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom',(parseInt(z)-10)+'%');}else s.setAttribute('zoom','90%');")
        End If
    End Sub
    ''' <summary>
    ''' The fixed-zoom buttons set the same value in both branches, so the result does not depend on
    ''' the current zoom.
    ''' </summary>
    Private Sub btnZoom500_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom500.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom','500%');}else s.setAttribute('zoom','500%');")
        End If
    End Sub
    Private Sub btnZoom200_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom200.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom','200%');}else s.setAttribute('zoom','200%');")
        End If
    End Sub
    Private Sub btnZoom150_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom150.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom','150%');}else s.setAttribute('zoom','150%');")
        End If
    End Sub
    ''' <summary>
    ''' Resets zoom by reloading the page; the zoom was only written into the loaded document's
    ''' style, so the reload returns it to normal.
    ''' </summary>
    Private Sub btnZoom100_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom100.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Refresh()
        End If
    End Sub

    Private Sub btnZoom75_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom75.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom','75%');}else s.setAttribute('zoom','75%');")
        End If
    End Sub
    Private Sub btnZoom50_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs _
    ) Handles btnZoom50.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Navigate2("javascript:void(s=document.body.style);void(z=s.getAttribute('zoom'));if(z){s.setAttribute('zoom','50%');}else s.setAttribute('zoom','50%');")
        End If
    End Sub
    ''' <summary>
    ''' The font buttons select the whole document, apply an HTML font size from 1 to 7 to the
    ''' selection, then clear the selection. They map 5 to Large, 4 to Larger, 3 (the HTML default)
    ''' to Normal, 2 to Smaller and 1 to Smallest.
    ''' </summary>
    Private Sub btnLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLarge.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 5)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If
    End Sub

    Private Sub btnLarger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLarger.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 4)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If
    End Sub

    Private Sub btnNormalFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalFont.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 3)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If

    End Sub

    Private Sub btnSmaller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmaller.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 2)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If
    End Sub

    Private Sub btnSmallest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSmallest.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 1)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies size 3, the same as the Normal button.
    ''' </summary>
    Private Sub btnFontSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFontSize.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                activeDoc.wb.Document.ExecCommand("SelectAll", False, 0)
                activeDoc.wb.Document.ExecCommand("FontSize", False, 3)
                activeDoc.wb.Document.ExecCommand("unselect", False, 0)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Resets by reloading, in the same way as the 100% zoom button.
    ''' </summary>
    Private Sub btnZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoom.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.Refresh()

        End If
    End Sub

    Private Sub btnViewSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewSource.Click
        On Error Resume Next
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then activeDoc.wb.ShowSource()
        End If
    End Sub


    ''' <summary>
    ''' Opens a separate, non-modal document explorer window that loads the active page's URL in its
    ''' own browser.
    ''' </summary>
    Private Sub btnDocExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocExplorer.Click
        On Error Resume Next

        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            activeDoc = Me.ActiveMdiChild
            If activeDoc IsNot Nothing Then
                Dim newDocView As New frmDocExplorer
                newDocView.deWB.Navigate(activeDoc.wb.Url)
                newDocView.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes every MDI child, browser or not, then creates a fresh document so the window is never
    ''' left without a tab.
    ''' </summary>
    Private Sub btnCloseAllTabs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseAllTabs.Click
        On Error Resume Next
        Dim mdiForm As Form
        For Each mdiForm In Me.MdiChildren
            mdiForm.Close()
        Next mdiForm
        CreateNewDocument()
    End Sub
#End Region
#Region "Tools"

    Private Sub btnCookies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCookies.Click, btnViewCookies.Click
        On Error Resume Next
        frmCookieViewer.Show()
    End Sub

    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        On Error Resume Next
        Dim BrowsingHistory As New frmHistory
        BrowsingHistory.LoadMode = frmHistory.LoadModes.History
        BrowsingHistory.Text = "History Viewer"
        BrowsingHistory.ShowDialog()
    End Sub
    ''' <summary>
    ''' Uses the same history form as btnHistory_Click; only LoadMode and the caption differ.
    ''' </summary>
    Private Sub ButtonItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem23.Click, btnViewCache.Click
        On Error Resume Next
        Dim CacheViewer As New frmHistory
        CacheViewer.LoadMode = frmHistory.LoadModes.Cache
        CacheViewer.Text = "Cache Viewer"
        CacheViewer.ShowDialog()
    End Sub

    ''' <summary>
    ''' Click handler for the active page's document. It first records the page URL as
    ''' OriginatingURL. A Ctrl-click on a link opens its href in a new tab and clears
    ''' OriginatingURL. A left click commits any pending SearchString to typedItems, resets the
    ''' character count, and records the clicked element's Name in newLogin.ClickOn. Any error, such
    ''' as a page with no active element, is swallowed.
    ''' </summary>
    Public Sub ProcessClick(ByVal Sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs)

        Try
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If activeDoc IsNot Nothing Then
                    activeDoc.OriginatingURL = activeDoc.wb.Url.ToString
                    If e.CtrlKeyPressed = True And activeDoc.wb.Document.ActiveElement.TagName = "A" Then

                        Dim openLink As String = activeDoc.wb.Document.ActiveElement.GetAttribute("href")
                        CreateNewTab(openLink)
                        activeDoc.OriginatingURL = ""

                    ElseIf e.MouseButtonsPressed = Windows.Forms.MouseButtons.Left Then

                        ' Pending text is committed only when non-empty, so plain clicks add no
                        ' empty entries to typedItems.
                        If SearchString = "" Then
                            numOfChars = 0
                        Else
                            typedItems.Add(SearchString)
                            SearchString = ""
                            numOfChars = 0
                        End If
                        'Note the Clicked Form Element
                        Dim clicked As String = activeDoc.wb.Document.ActiveElement.Name
                        newLogin.ClickOn = clicked

                    End If
                End If
            End If

        Catch
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Opens the security information form modally.
    ''' </summary>
    Private Sub bsiSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsiSecurity.Click
        frmSecInfo.ShowDialog()
    End Sub
End Class
