Imports DotNetSlave
Imports System.Windows.Forms
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports DotNetSlave.TortugaDN

''' <summary>
''' Exposed to COM, so COM clients can reach the form's public members.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class frmRSS
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Index of the column last sorted; -1 means no column yet, so the first click on any column
    ''' counts as a new column and sorts ascending.
    ''' </summary>
    Dim sortColumn As Integer = -1
    Dim rssLink1 As String
    ''' <summary>
    ''' Paths of every item page written during the session, deleted when the form closes. The
    ''' Collection is 1-based, and the same path can be added more than once when an item is shown
    ''' again.
    ''' </summary>
    Dim filesToDelete As New Collection
    ''' <summary>
    ''' Disposes the browser, then deletes each listed page. On Error Resume Next lets the loop go
    ''' on past a path that is already gone or still in use, including a second entry for the same
    ''' file.
    ''' </summary>
    Private Sub frmRSS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        wb.Dispose()

        On Error Resume Next
        For i As Integer = 1 To filesToDelete.Count
            File.Delete(filesToDelete(i))
        Next
    End Sub

    Dim rssType1 As String
    ''' <summary>
    ''' Channel loaded in Load. RenderItem reads its image URL, address, description and title for
    ''' every item page.
    ''' </summary>
    Dim ch As RSSChannel1
    ''' <summary>
    ''' Only stores the feed link and type. The feed itself is fetched later, in Load.
    ''' </summary>
    Friend Sub New(ByVal rssLink As String, ByVal rssType As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        rssLink1 = rssLink
        rssType1 = rssType
    End Sub

    ''' <summary>
    ''' Folder, with a trailing backslash, of the current template; rendered item pages are written
    ''' here. Shown sets it, Changestyle rebuilds it, and ChangeFocusItem derives it from
    ''' curTemplate when it is still empty.
    ''' </summary>
    Dim FoldPath As String

    ''' <summary>
    ''' Fetches the feed and fills one list row per item. It points the browser at the channel link,
    ''' builds the style menu from the RSSTemplates table and checks the style named by
    ''' HydraMain.chosentemplate, then loads the flag menu. Any exception leaves the method
    ''' silently, so the form may stay partly filled.
    ''' </summary>
    Private Sub frmRSS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ri As RSSChannel1 = getFeed(rssLink1)
        ch = ri
        Try
            Dim unreadCount As Integer = 0
            TotalItems.Text = ri.Items.Count
            ' Feed items are indexed from 1 to Count.
            For I = 1 To ri.Items.Count
                Dim item As New ListViewItem()
                Dim st0 As New ListViewItem.ListViewSubItem(item, ri.Items(I).url)
                Dim st2 As New ListViewItem.ListViewSubItem(item, ri.Items(I).PubDate)
                Dim st4 As New ListViewItem.ListViewSubItem(item, ri.Items(I).Author)
                ' The order of the Add calls below fixes the column each value lands in: title as
                ' item text, then URL, pub date, author, pub date again, date added and category.
                Dim st5 As New ListViewItem.ListViewSubItem(item, ri.Items(I).PubDate)
                Dim st6 As New ListViewItem.ListViewSubItem(item, ri.Items(I).DateAdded)
                Dim st7 As New ListViewItem.ListViewSubItem(item, ri.Items(I).Category)
                item.ForeColor = Color.SteelBlue
                st0.ForeColor = Color.Beige
                item.Tag = ri.Items(I)
                item.Text = ri.Items(I).Title
                item.SubItems.Add(st0)
                item.SubItems.Add(st2)
                item.SubItems.Add(st4)
                item.SubItems.Add(st5)
                item.SubItems.Add(st6)
                item.SubItems.Add(st7)
                item.Checked = False
                ' Overrides the SteelBlue set above, so an unread row stays Brown in the regular
                ' font, and a read row switches to bold DarkSlateGray and is checked.
                item.ForeColor = Color.Brown
                ' Read state is kept as the string "T" or "F"; the selection and mark-read
                ' handlers flip the same field on the item stored in Tag.
                If ri.Items(I).read = "T" Then
                    item.Font = New Drawing.Font(Font, FontStyle.Bold)
                    item.ForeColor = Color.DarkSlateGray
                    item.Checked = True

                Else
                    unreadCount += 1
                End If

                ' Each row gets its own new group whose header is the channel title.
                Dim lGroup = New ListViewGroup()
                lGroup.Header = ri.Title
                item.Group = lGroup

                ' The item description becomes the row's tooltip; Tag keeps the whole item for the
                ' handlers that render, mark or bookmark it.
                item.ToolTipText = ri.Items(I).Description
                ListView1.Items.Add(item)
            Next
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            lblFeedLink.Text = ri.Title
            lblFeedLink.Tag = ri.Link
            Unread.Text = unreadCount
            ' Caption, icon and browser page are set only when the channel has a link. A Nothing
            ' link throws here and ends Load through the Catch.
            If ri.Link.ToString <> "" Then
                Me.Text = ri.Title
                Me.Icon = My.Resources.Feed
                wb.Navigate(ri.Link)
            End If
            Dim myconn As New OleDb.OleDbConnection
            Dim mycmd As New OleDb.OleDbCommand
            myconn.ConnectionString = My.Settings.HydraDBConnectionString
            If Not (myconn.State = ConnectionState.Closed) Then
                myconn.Close()
            End If
            myconn.Open()
            mycmd.Connection = myconn
            mycmd.CommandText = "Select * From RSSTemplates"
            Dim templateReader As OleDbDataReader = mycmd.ExecuteReader
            Do While templateReader.Read
                Dim btn As DevComponents.DotNetBar.ButtonItem = New DevComponents.DotNetBar.ButtonItem
                btn.Text = templateReader("TemplateName")
                ' Tag holds the full template file path: startup folder + "\RSS\Reader Templates\"
                ' + the stored relative path. Changestyle later takes this as curTemplate and
                ' strips the file name to get FoldPath.
                btn.Tag = Application.StartupPath & "\RSS\Reader Templates\" & templateReader("TemplatePath")
                btnStyle.SubItems.Add(btn)
                AddHandler btn.Click, AddressOf Changestyle
            Loop
            myconn.Close()
            ' The first button whose text equals the saved template name becomes current. If none
            ' matches, curTemplate keeps its Classic default from the field initializer.
            For idx As Integer = 0 To btnStyle.SubItems.Count - 1
                If btnStyle.SubItems.Item(idx).Text = My.Forms.HydraMain.chosentemplate Then
                    curTemplate = btnStyle.SubItems.Item(idx).Tag.ToString
                    DirectCast(btnStyle.SubItems.Item(idx), DevComponents.DotNetBar.ButtonItem).Checked = True
                    Exit For
                End If
            Next
            LoadFlagItems()
            Me.Tag = "RSS"
        Catch ex As Exception
            Exit Sub
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the flag submenu from FeedFlags, with column 1 as the caption and column 0, the
    ''' flag ID, as Tag. Clearing first lets it run again after the flags editor without duplicating
    ''' entries; errors are shown in a message box.
    ''' </summary>
    Sub LoadFlagItems()
        Try
            Dim myconn As New OleDb.OleDbConnection
            Dim mycmd As New OleDb.OleDbCommand
            Dim mybtn As DevComponents.DotNetBar.ButtonItem
            myconn.ConnectionString = My.Settings.HydraDBConnectionString
            myconn.Open()
            btnSetFlag.SubItems.Clear()
            mycmd.Connection = myconn
            mycmd.CommandText = ("SELECT * FROM FeedFlags;")
            Dim myreader As OleDbDataReader = mycmd.ExecuteReader
            Do While myreader.Read
                mybtn = New DevComponents.DotNetBar.ButtonItem
                mybtn.Text = myreader(1).ToString
                mybtn.Tag = myreader(0).ToString
                AddHandler mybtn.Click, AddressOf ClickOnFlagItem
                btnSetFlag.SubItems.Add(mybtn)
            Loop
            myconn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Links the selected row to the clicked flag by looking up the row's ItemID by title, then
    ''' inserting an RSSFlags row. With no selection, SelectedItems(0) throws and the Catch swallows
    ''' it; if several items share a title, ExecuteScalar returns the first row's ID.
    ''' </summary>
    Private Sub ClickOnFlagItem(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If ListView1.SelectedItems(0).SubItems(0).Text = "" Then Exit Sub
            Dim mytitle As String = ListView1.SelectedItems(0).SubItems(0).Text
            ' The Tag is the flag ID string from LoadFlagItems, converted to Integer through late
            ' binding.
            Dim flagID As Integer = sender.tag
            Dim itemid As Integer
            Dim myconn As New OleDb.OleDbConnection
            Dim mycmd As New OleDb.OleDbCommand
            myconn.ConnectionString = My.Settings.HydraDBConnectionString
            myconn.Open()
            mycmd.Connection = myconn
            mycmd.CommandText = "SELECT ItemID FROM RSSItems WHERE Title = ?"
            mycmd.Parameters.AddWithValue("@Title", mytitle)
            itemid = mycmd.ExecuteScalar
            ' Parameters are cleared because the command object is reused for the insert, whose
            ' two values are integers built into the text.
            mycmd.Parameters.Clear()
            mycmd.CommandText = "INSERT INTO RSSFlags ([ItemID],[FlagID]) VALUES (" & itemid & "," & flagID & ")"
            mycmd.ExecuteNonQuery()
            myconn.Close()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Full path of the template file RenderItem reads; it starts as the Classic template until
    ''' Load or Changestyle picks another.
    ''' </summary>
    Dim curTemplate As String = Application.StartupPath & "\RSS\Reader Templates\Classic\classic.htm"
    ''' <summary>
    ''' Unchecks every style button and checks the clicked one. It saves its name as templatechosen
    ''' and its folder as rsstemplate in the user's Settings.xml, which is updated only if it
    ''' already exists. FoldPath is reset first so the loop below builds a fresh path instead of
    ''' appending to the old one.
    ''' </summary>
    Private Sub Changestyle(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        FoldPath = ""
        For i As Integer = 0 To btnStyle.SubItems.Count - 1
            ' Only ButtonItem entries have a Checked state; other item kinds in the submenu are
            ' passed over.
            If TypeOf btnStyle.SubItems.Item(i) Is DevComponents.DotNetBar.ButtonItem Then
                Dim mybutton As DevComponents.DotNetBar.ButtonItem
                mybutton = btnStyle.SubItems.Item(i)
                mybutton.Checked = False
            End If
        Next
        sender.checked = True
        My.Forms.HydraMain.chosentemplate = sender.text
        If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
            Dim xml1 As New Chilkat.Xml
            xml1.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
            xml1.UpdateChildContent("templatechosen", My.Forms.HydraMain.chosentemplate)
            xml1.GetRoot2()
            xml1.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
        End If

        curTemplate = sender.tag.ToString
        ' Drops the last path segment. Example: "C:\App\RSS\Reader Templates\Classic\classic.htm"
        ' splits into 6 parts (upper bound 5), and joining parts 0 to 4 gives "C:\App\RSS\Reader
        ' Templates\Classic\".
        Dim folders() As String = curTemplate.Split("\")
        For i As Integer = 0 To folders.GetUpperBound(0) - 1
            FoldPath += folders(i) & "\"
        Next
        My.Forms.HydraMain.RSSTemplate = FoldPath
        If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") Then
            Dim xml1 As New Chilkat.Xml
            xml1.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
            xml1.UpdateChildContent("rsstemplate", My.Forms.HydraMain.RSSTemplate)
            xml1.GetRoot2()
            xml1.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
        End If
    End Sub
    ''' <summary>
    ''' A click on a new column sorts ascending; a second click on the same column flips the order.
    ''' The comparer gets the column index and the chosen order.
    ''' </summary>
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try
            If (e.Column <> sortColumn) Then
                ' Set the sort column to the new column.
                sortColumn = e.Column
                ' Set the sort order to ascending by default.
                sender.Sorting = SortOrder.Ascending
            Else
                ' Determine what the last sort order was and change it.
                If (sender.Sorting = SortOrder.Ascending) Then
                    sender.Sorting = SortOrder.Descending
                Else
                    sender.Sorting = SortOrder.Ascending
                End If
            End If

            ' Call the sort method to manually sort.
            sender.Sort()
            ' Set the ListViewItemSorter property to a new ListViewItemComparer
            ' object. Setting this property immediately sorts the 
            ' ListView using the ListViewItemComparer object.
            sender.ListViewItemSorter = New ListViewItemComparer(e.Column, sender.Sorting)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A right click opens the item context menu at the cursor, but only when the focused row
    ''' carries an item in Tag. With no focused row the property access throws, the Catch swallows
    ''' it, and no menu opens.
    ''' </summary>
    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        Try
            If ListView1.FocusedItem.Tag Is Nothing Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Me.bContextRSS.Displayed = False
                Me.bContextRSS.Popup(Windows.Forms.Control.MousePosition)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Selecting an unread row marks it read in the database and in Tag, checks it and lowers the
    ''' unread count. Selecting a read row only unchecks it and raises the count; its flag and
    ''' database row stay as they are. Either way the item is rendered into FoldPath and shown in
    ''' the browser.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            If ListView1.SelectedItems.Count = 0 Then Exit Sub
            If Not ListView1.FocusedItem Is Nothing Then
                Dim ri As RssItem1 = ListView1.FocusedItem.Tag
                If ri.read = "F" Then
                    MarkItemAsRead(ri.Title, ri.URL)
                    ListView1.FocusedItem.Checked = True
                    ri.read = "T"
                    ' Guards CInt against an empty label.
                    If Unread.Text <> "" Then
                        Unread.Text = CInt(Unread.Text) - 1
                    End If
                Else
                    If Not Unread.Text = "" Then
                        Unread.Text = CInt(Unread.Text) + 1
                    End If
                    ListView1.FocusedItem.Checked = False
                End If
                ListView1.FocusedItem.Font = New Drawing.Font(Font, FontStyle.Bold)
                ListView1.FocusedItem.ForeColor = Color.CadetBlue
                Dim RenderedText As String = RenderItem(ListView1.FocusedItem.Tag)
                ' Page file name is the title with everything but letters and digits removed, e.g.
                ' "Hello, World! 2" gives "HelloWorld2.htm" in FoldPath.
                Dim f As String = PrepFilename(ri.Title)
                File.WriteAllText(FoldPath & f & ".htm", RenderedText)
                wb.Navigate2(FoldPath & f & ".htm")
                filesToDelete.Add(FoldPath & f & ".htm")
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Renders and shows the focused item without changing its read state. The navigation buttons
    ''' call it after setting Selected, which also raises SelectedIndexChanged, so a page can be
    ''' written and listed for deletion twice.
    ''' </summary>
    Private Sub ChangeFocusItem()
        Try
            ListView1.FocusedItem.Font = New Drawing.Font(Font, FontStyle.Bold)
            ListView1.FocusedItem.ForeColor = Color.CadetBlue
            Dim ri As RssItem1 = ListView1.FocusedItem.Tag
            Dim RenderedText As String = RenderItem(ListView1.FocusedItem.Tag)
            Dim f As String = PrepFilename(ri.Title)
            ' If Shown or Changestyle has not set FoldPath, it is derived from curTemplate the
            ' same way Changestyle does.
            If FoldPath = "" Then
                Dim folders() As String = curTemplate.Split("\")
                For j As Integer = 0 To folders.GetUpperBound(0) - 1
                    FoldPath += folders(j) & "\"
                Next
            End If
            File.WriteAllText(FoldPath & f & ".htm", RenderedText)
            wb.Navigate2(FoldPath & f & ".htm")
            filesToDelete.Add(FoldPath & f & ".htm")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Moves focus and selection one row down and stops at the last row. With no focused row, the
    ''' Index access throws and the click does nothing.
    ''' </summary>
    Private Sub btnNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextItem.Click
        Try
            Dim currentIndex As Integer = ListView1.FocusedItem.Index
            If currentIndex = ListView1.Items.Count - 1 Then Exit Sub
            ListView1.Items(currentIndex + 1).Focused = True
            ListView1.Items(currentIndex + 1).Selected = True
            ChangeFocusItem()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnPreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousItem.Click
        Try
            Dim currentIndex As Integer = ListView1.FocusedItem.Index
            If currentIndex = 0 Then Exit Sub
            ListView1.Items(currentIndex - 1).Focused = True
            ListView1.Items(currentIndex - 1).Selected = True
            ChangeFocusItem()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With an empty list, Items(0) throws and the Catch ends the click quietly; the same holds for
    ''' the last-item button.
    ''' </summary>
    Private Sub btnFirstItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstItem.Click
        Try
            ListView1.Items(0).Focused = True
            ListView1.Items(0).Selected = True
            ListView1.EnsureVisible(0)
            ChangeFocusItem()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastItem.Click
        Try
            ListView1.Items(ListView1.Items.Count - 1).Focused = True
            ListView1.Items(ListView1.Items.Count - 1).Selected = True
            ListView1.EnsureVisible(ListView1.Items.Count - 1)
            ChangeFocusItem()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tag holds the channel link stored in Load; the main form opens it in a new tab.
    ''' </summary>
    Private Sub lblFeedLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFeedLink.LinkClicked
        My.Forms.HydraMain.CreateNewTab(lblFeedLink.Tag.ToString)
    End Sub

    ''' <summary>
    ''' Picks the stylesheet by whether the label text, the channel title, contains the lowercase
    ''' "atom". RSS output is named after the title in the Temp folder. Atom output always goes to
    ''' one fixed Output.htm, which is deleted first. Either result is opened in a new tab of the
    ''' main form.
    ''' </summary>
    Private Sub btnGlobalPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGlobalPaper.Click
        Try
            If lblFeedLink.Text.Contains("atom") = False Then

                Dim xslt1 As New Mvp.Xml.Exslt.ExsltTransform
                xslt1.SupportedFunctions = Mvp.Xml.Exslt.ExsltFunctionNamespace.All
                xslt1.MultiOutput = False
                xslt1.Load(Application.StartupPath & "\RSS\xslt\rss2html.xslt")
                xslt1.Transform(rssLink1, Application.StartupPath & "\Temp\" & lblFeedLink.Text & ".htm")
                My.Forms.HydraMain.CreateNewTab(Application.StartupPath & "\Temp\" & lblFeedLink.Text & ".htm")
            Else
                Dim xslt1 As New Mvp.Xml.Exslt.ExsltTransform
                xslt1.SupportedFunctions = Mvp.Xml.Exslt.ExsltFunctionNamespace.All
                xslt1.MultiOutput = False
                xslt1.Load(Application.StartupPath & "\RSS\xslt\atom007.xsl")
                Try
                    If My.Computer.FileSystem.FileExists(Application.StartupPath & "\RSS\xslt\Output.htm") Then
                        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\RSS\xslt\Output.htm")
                    End If
                Catch
                End Try
                xslt1.Transform(rssLink1, Application.StartupPath & "\RSS\xslt\Output.htm")
                My.Forms.HydraMain.CreateNewTab(Application.StartupPath & "\RSS\xslt\Output.htm")
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Unexpected error occured while processing your request!" & vbCrLf & "Error Message follows: " & ex.Message _
                                  , "Unexpected Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reads curTemplate afresh on each call and fills its bracketed placeholders. The item and
    ''' channel descriptions go in unencoded, so their HTML markup renders, while the other fields
    ''' are HTML-encoded. On any failure, such as a missing template, the function returns Nothing.
    ''' </summary>
    Private Function RenderItem(ByVal item As RssItem1) As String
        Try
            Dim finished As String = IO.File.ReadAllText(curTemplate)
            finished = finished.Replace("[ItemUrl]", System.Net.WebUtility.HtmlEncode(item.URL))
            finished = finished.Replace("[ItemAuthor]", System.Net.WebUtility.HtmlEncode(item.Author))
            finished = finished.Replace("[ItemDescription]", item.Description)
            finished = finished.Replace("[ItemPubDate]", System.Net.WebUtility.HtmlEncode(item.PubDate))
            finished = finished.Replace("[ItemTitle]", System.Net.WebUtility.HtmlEncode(item.Title))
            finished = finished.Replace("[ChannelImageURL]", System.Net.WebUtility.HtmlEncode(ch.ImageUrl))
            finished = finished.Replace("[ChannelAddress]", System.Net.WebUtility.HtmlEncode(ch.Address))
            finished = finished.Replace("[ChannelDescription]", ch.Description)
            finished = finished.Replace("[ChannelTitle]", System.Net.WebUtility.HtmlEncode(ch.Title))
            Return finished
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Toggles the focused item's read state in the database and in Tag. Unmarking restores the
    ''' regular Brown look and returns early; marking applies the bold CadetBlue look. The unread
    ''' count and checkbox are not touched here.
    ''' </summary>
    Private Sub btnMarkRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkRead.Click
        Try
            If Not ListView1.FocusedItem Is Nothing Then
                Dim ri As RssItem1 = ListView1.FocusedItem.Tag
                If ri.read = "F" Then
                    MarkItemAsRead(ri.Title, ri.URL)
                    ri.read = "T"
                Else
                    MarkItemAsUnRead(ri.Title, ri.URL)
                    ri.read = "F"
                    ListView1.FocusedItem.Font = New Drawing.Font(Font, FontStyle.Regular)
                    ListView1.FocusedItem.ForeColor = Color.Brown
                    Exit Sub
                End If
                ListView1.FocusedItem.Font = New Drawing.Font(Font, FontStyle.Bold)
                ListView1.FocusedItem.ForeColor = Color.CadetBlue
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Labels the mark-read command for the focused item's state, using the wording held in the two
    ''' message items' Text.
    ''' </summary>
    Private Sub ContextMenuBar1_PopupShowing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuBar1.PopupShowing
        On Error Resume Next
        If ListView1.FocusedItem Is Nothing Then Exit Sub
        Dim ri As RssItem1 = ListView1.FocusedItem.Tag
        If ri.read = "F" Then
            btnMarkRead.Text = msgMarkItemAsRead.Text
        Else
            btnMarkRead.Text = msgMarkItemAsUnread.Text
        End If
    End Sub

    Private Sub btnSetFlag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFlag.Click

    End Sub

    ''' <summary>
    ''' The dialog is modal, so the flag menu is rebuilt only after the editor closes, picking up
    ''' any flags added there.
    ''' </summary>
    Private Sub btnFlagsEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlagsEditor.Click
        RSSAddFlags.ShowDialog()
        LoadFlagItems()
    End Sub

    ''' <summary>
    ''' Offers the focused item's title and URL to the favorites dialog under the Uncategorized
    ''' folder and category.
    ''' </summary>
    Private Sub btnAddRSSUrlToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRSSUrlToFavorites.Click
        Try
            If ListView1.FocusedItem Is Nothing Then Exit Sub
            Dim ri As RssItem1 = ListView1.FocusedItem.Tag
            Dim FM As New FavoritesManager("Uncategorized", "Uncategorized", ri.Title, ri.URL)
            FM.ShowDialog()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Print-previews whatever page the browser is showing.
    ''' </summary>
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Try
            Me.wb.ShowPrintPreviewDialog()
        Catch
        End Try
    End Sub

    Private Sub btnAddStyleRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddStyleRSS.Click
        RssTemplateAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs after Load. A stored template path equal to the relative Classic default is made
    ''' absolute and used as FoldPath; any other stored path is used as it stands.
    ''' </summary>
    Private Sub frmRSS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            If My.Forms.HydraMain.RSSTemplate = "\RSS\Reader Templates\Classic\" Then
                My.Forms.HydraMain.RSSTemplate = Application.StartupPath & "\RSS\Reader Templates\Classic\"
                FoldPath = Application.StartupPath & "\RSS\Reader Templates\Classic\"
            Else
                FoldPath = My.Forms.HydraMain.RSSTemplate
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyle.Click

    End Sub

    ''' <summary>
    ''' Keeps only characters for which Char.IsLetterOrDigit is true, including non-Latin letters.
    ''' An empty or all-punctuation title gives "", so the page becomes just ".htm" in FoldPath.
    ''' </summary>
    Function PrepFilename(ByVal fileName As String) As String
        On Error Resume Next
        Dim tempfn As String = ""
        For i As Integer = 0 To fileName.Length - 1
            If Char.IsLetterOrDigit(fileName.Chars(i)) Then
                tempfn += fileName.Chars(i).ToString
            End If
        Next
        Return tempfn
    End Function
End Class
