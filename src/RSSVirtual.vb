Imports System.IO
Imports System.Data.OleDb
Imports DevComponents.DotNetBar

<System.Runtime.InteropServices.ComVisible(True)> _
Public Class RSSVirtual
    Private flag As Integer
    Dim sortColumn As Integer = -1
    Dim rssLink1 As String
    Private filesToDelete As New Collection
    Dim rssType1 As String
    Dim ch As RSSChannel1
    Dim FoldPath As String
    Dim curTemplate As String = ""

    Private Sub RSSVirtual_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        wb.Dispose()
        On Error Resume Next
        Dim i As Integer
        For i = 1 To filesToDelete.Count
            File.Delete(filesToDelete.Item(i))
        Next
    End Sub
    Sub New(ByVal intflag As Integer)

        ' This call is required by the Windows Form Designer.
        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        flag = intflag
    End Sub

    Private Sub RSSVirtual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim channel As RSSChannel1 = getVirtualFeed(flag)
        ch = channel
        Try

            Dim ItemCount As Integer = 0
            TotalItems.Text = channel.Items.Count
            Dim ii As Integer
            For ii = 1 To channel.Items.Count
                Dim lst As New ListViewItem
                Dim itm1 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).url)
                Dim itm2 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).PubDate)
                Dim itm3 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).Author)
                Dim itm4 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).PubDate)
                Dim itm5 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).DateAdded)
                Dim itm6 As New ListViewItem.ListViewSubItem(lst, channel.Items(ii).Category)
                itm1.ForeColor = Drawing.Color.Beige
                lst.Tag = channel.Items(ii)
                lst.Text = channel.Items(ii).Title
                lst.SubItems.Add(itm1)
                lst.SubItems.Add(itm2)
                lst.SubItems.Add(itm3)
                lst.SubItems.Add(itm4)
                lst.SubItems.Add(itm5)
                lst.SubItems.Add(itm6)
                lst.Checked = False
                lst.ForeColor = Drawing.Color.Brown

                If channel.Items(ii).read = "T" Then
                    lst.Font = New Font(Me.Font, FontStyle.Bold)
                    lst.ForeColor = Drawing.Color.DarkSlateGray
                    lst.Checked = True
                Else
                    ItemCount += 1
                End If
                Dim grp As New ListViewGroup
                grp.Header = channel.Title
                lst.Group = grp
                lst.ToolTipText = channel.Items(ii).Description
                ListView1.Items.Add(lst)
            Next ii
            ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            If channel.Link.ToString <> "" Then
                Me.Text = channel.Title
                Me.Icon = My.Resources.Feed
                wb.Navigate(channel.Link)
            End If

            Dim conCategories As New OleDbConnection
            Dim cmdCategories As New OleDbCommand
            Dim drCat As OleDbDataReader
            conCategories.ConnectionString = My.Settings.HydraDBConnectionString
            If conCategories.State <> ConnectionState.Closed Then
                conCategories.Close()
            End If
            conCategories.Open()
            cmdCategories.Connection = conCategories
            cmdCategories.CommandText = "Select * From RSSTemplates"
            drCat = cmdCategories.ExecuteReader
            While drCat.Read
                Dim tcat As New ButtonItem
                tcat.Text = drCat("TemplateName")
                tcat.Tag = Application.StartupPath & "\RSS\Reader Templates\" & drCat("TemplatePath")
                btnStyle.SubItems.Add(tcat)
                AddHandler tcat.Click, AddressOf Changestyle
            End While
            conCategories.Close()
            ' The chosen template (else the first), as the feed reader (frmRSS) opens with.
            Dim chosen As BaseItem = btnStyle.SubItems.Item(0)
            For Each tcat As BaseItem In btnStyle.SubItems
                If tcat.Text = My.Forms.HydraMain.chosentemplate Then chosen = tcat
            Next
            Changestyle(chosen, EventArgs.Empty)

            LoadFlagItems()
            Me.Tag = "RSS"
        Catch ex As Exception
        Finally
        End Try
    End Sub

  

    Public Sub LoadFlagItems()
        Try
            Dim Con As New OleDbConnection, cmd As New OleDbCommand
            Con.ConnectionString = My.Settings.HydraDBConnectionString
            Con.Open()
            btnSetFlag.SubItems.Clear()

            cmd.Connection = Con
            cmd.CommandText = "SELECT * FROM FeedFlags;"
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                Dim btnx As New ButtonItem
                btnx.Text = dr.Item(1).ToString
                btnx.Tag = dr.Item(0).ToString
                AddHandler btnx.Click, AddressOf ClickOnFlagItem
                btnSetFlag.SubItems.Add(btnx)
            End While
            Con.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ClickOnFlagItem(ByVal sender As Object, ByVal e As EventArgs)
        Try

            If ListView1.SelectedItems.Item(0).SubItems(0).Text <> "" Then
                Dim itemTitle As String = ListView1.SelectedItems.Item(0).SubItems(0).Text
                Dim flagID As Integer = sender.tag
                Dim Con As New OleDbConnection, cmd As New OleDbCommand, ItemID As Integer
                Con.ConnectionString = My.Settings.HydraDBConnectionString
                Con.Open()
                cmd.Connection = Con
                cmd.CommandText = "SELECT ItemID FROM RSSItems WHERE Title = ?"
                cmd.Parameters.AddWithValue("@Title", itemTitle)
                ItemID = cmd.ExecuteScalar
                cmd.Parameters.Clear()
                cmd.CommandText = "INSERT INTO RSSFlags ([ItemID],[FlagID]) VALUES (" & ItemID & "," & flagID & ")"
                cmd.ExecuteNonQuery()
                Con.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Changestyle(ByVal sender As Object, ByVal e As EventArgs)
        Try

            For i As Integer = 0 To btnStyle.SubItems.Count - 1
                If TypeOf btnStyle.SubItems.Item(i) Is ButtonItem Then
                    Dim tc As ButtonItem = btnStyle.SubItems.Item(i)
                    tc.Checked = False
                End If
            Next
            sender.checked = True
            curTemplate = sender.tag.ToString
            ' Items are rendered into the chosen template's folder, as frmRSS does.
            FoldPath = curTemplate.Substring(0, curTemplate.LastIndexOf("\") + 1)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Try


            ' If the user clicks another column,
            ' set ascending order.
            If e.Column <> sortColumn Then
                sortColumn = e.Column
                sender.Sorting = System.Windows.Forms.SortOrder.Ascending
            Else

                ' If the user clicks the same column again,
                ' toggle the order between ascending and descending.
                If sender.Sorting = Windows.Forms.SortOrder.Ascending Then
                    sender.Sorting = Windows.Forms.SortOrder.Descending
                Else
                    sender.Sorting = Windows.Forms.SortOrder.Ascending
                End If
            End If

            ' Call the application's defined Sort procedure.
            sender.Sort()

            ' Create a new instance of the ListViewItemComparer class
            ' and set the ListViewItemSorter property to it.
            sender.ListViewItemSorter = New ListViewItemComparer(e.Column, sender.Sorting)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        Try
            If ListView1.FocusedItem.Tag IsNot Nothing Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    bContextRSS.Displayed = False
                    bContextRSS.Popup(MousePosition)
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try


            If Not ListView1.FocusedItem Is Nothing Then
                Dim rw As RssItem1 = (ListView1.FocusedItem.Tag)
                If rw.read = "F" Then
                    MarkItemAsRead(rw.Title, rw.URL)
                    ListView1.FocusedItem.Checked = True
                    rw.read = "T"
                Else
                    ListView1.FocusedItem.Checked = False

                End If
                ListView1.FocusedItem.Font = New Font(Me.Font, FontStyle.Bold)
                ListView1.FocusedItem.ForeColor = Drawing.Color.CadetBlue
                Dim rssX As String = RenderItem(ListView1.FocusedItem.Tag)
                Dim fn As String = PrepFilename(rw.Title)
                File.WriteAllText(FoldPath & fn & ".htm", rssX)
                wb.Navigate2(FoldPath & fn & ".htm")
                filesToDelete.Add(FoldPath & fn & ".htm")
            End If

        Catch

        End Try
    End Sub
    Private Sub ChangeFocusItem()
        Try


            If Not ListView1.FocusedItem Is Nothing Then
                Dim rw As RssItem1 = (ListView1.FocusedItem.Tag)
                If rw.read = "F" Then
                    MarkItemAsRead(rw.Title, rw.URL)
                    ListView1.FocusedItem.Checked = True
                    rw.read = "T"
                Else
                    ListView1.FocusedItem.Checked = False

                End If
                ListView1.FocusedItem.Font = New Font(Me.Font, FontStyle.Bold)
                ListView1.FocusedItem.ForeColor = Drawing.Color.CadetBlue
                Dim rssX As String = RenderItem(ListView1.FocusedItem.Tag)
                Dim fn As String = PrepFilename(rw.Title)

                File.WriteAllText(FoldPath & fn & ".htm", rssX)
                wb.Navigate2(FoldPath & fn & ".htm")
                filesToDelete.Add(FoldPath & fn & ".htm")
            End If

        Catch

        End Try
    End Sub
    Private Sub btnNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextItem.Click
        On Error Resume Next
        Dim current As Integer = ListView1.FocusedItem.Index
        If current <> ListView1.Items.Count - 1 Then
            ListView1.Items.Item(current + 1).Selected = True
            ListView1.Items.Item(current + 1).Focused = True
            ChangeFocusItem()
        End If
    End Sub

    Private Sub btnPreviousItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreviousItem.Click
        On Error Resume Next
        Dim current As Integer = ListView1.FocusedItem.Index
        If current <> 0 Then
            ListView1.Items.Item(current - 1).Selected = True
            ListView1.Items.Item(current - 1).Focused = True
            ChangeFocusItem()
        End If
    End Sub

    Private Sub btnFirstItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirstItem.Click
        On Error Resume Next
        ListView1.Items.Item(0).Selected = True
        ListView1.Items.Item(0).Focused = True
        ListView1.EnsureVisible(0)
        ChangeFocusItem()
    End Sub

    Private Sub btnLastItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLastItem.Click
        On Error Resume Next
        ListView1.Items.Item(ListView1.Items.Count - 1).Selected = True
        ListView1.Items.Item(ListView1.Items.Count - 1).Focused = True
        ListView1.EnsureVisible(ListView1.Items.Count - 1)
        ChangeFocusItem()
    End Sub

    Private Sub lblFeedLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFeedLink.LinkClicked

    End Sub

    Private Function RenderItem(ByVal item As RssItem1) As String
        Try
            Dim v As String = System.IO.File.ReadAllText(curTemplate)
            v = v.Replace("[ItemUrl]", System.Net.WebUtility.HtmlEncode(item.URL))
            v = v.Replace("[ItemAuthor]", System.Net.WebUtility.HtmlEncode(item.Author))
            v = v.Replace("[ItemDescription]", item.Description)
            v = v.Replace("[ItemPubDate]", System.Net.WebUtility.HtmlEncode(item.PubDate))
            v = v.Replace("[ItemTitle]", System.Net.WebUtility.HtmlEncode(item.Title))
            v = v.Replace("[ChannelImageURL]", System.Net.WebUtility.HtmlEncode(ch.ImageUrl))
            v = v.Replace("[ChannelAddress]", System.Net.WebUtility.HtmlEncode(ch.Address))
            v = v.Replace("[ChannelDescription]", ch.Description)
            v = v.Replace("[ChannelTitle]", System.Net.WebUtility.HtmlEncode(ch.Title))
            Return v
        Catch
        End Try
    End Function

    Friend Function Atom2RSS(ByVal AtomPath As String) As String
        Try
            Dim etAgg As New Mvp.Xml.Exslt.ExsltTransform()
            Dim strNewFile As String = "RSSFromAtom.xml"
            etAgg.SupportedFunctions = Mvp.Xml.Exslt.ExsltFunctionNamespace.All
            etAgg.MultiOutput = False
            etAgg.Load(Application.StartupPath & "\RSS\xslt\atomtorss2.xslt")
            etAgg.Transform(AtomPath, "C:\" & strNewFile)
            Return "C:\" & strNewFile


        Catch
        End Try
    End Function

    Private Sub btnMarkRead_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


            If Not ListView1.FocusedItem Is Nothing Then
                Dim rw As RssItem1 = (ListView1.FocusedItem.Tag)
                If rw.read = "F" Then
                    MarkItemAsRead(rw.Title, rw.URL)
                    rw.read = "T"
                Else
                    MarkItemAsUnRead(rw.Title, rw.URL)
                    rw.read = "F"
                    ListView1.FocusedItem.Font = New Font(Me.Font, FontStyle.Regular)
                    ListView1.FocusedItem.ForeColor = Drawing.Color.Brown
                    Return
                End If
                ListView1.FocusedItem.Font = New Font(Me.Font, FontStyle.Bold)
                ListView1.FocusedItem.ForeColor = Drawing.Color.CadetBlue
                wb.DocumentText = RenderItem(ListView1.FocusedItem.Tag)
            End If

        Catch
        End Try
    End Sub

    Private Sub ContextMenuBar1_PopupShowing(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuBar1.PopupShowing
        On Error Resume Next
        If ListView1.FocusedItem IsNot Nothing Then
            Dim rw As RssItem1 = (ListView1.FocusedItem.Tag)
            If rw.read = "F" Then
                btnMarkRead.Text = "Mark Item as Read"
            Else
                btnMarkRead.Text = "Mark Item as Unread"
            End If

        End If
    End Sub

    Private Sub btnSetFlag_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnFlagsEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlagsEditor.Click
        RSSAddFlags.ShowDialog()
        LoadFlagItems()
    End Sub

    Private Sub btnAddRSSUrlToFavorites_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddRSSUrlToFavorites.Click
        Try


            If Not ListView1.FocusedItem Is Nothing Then
                Dim rw As RssItem1 = (ListView1.FocusedItem.Tag)
                Dim mnfav As New FavoritesManager("Uncategorized", "Uncategorized", rw.Title, rw.URL)
                mnfav.ShowDialog()

            End If
        Catch
        End Try
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            wb.ShowPrintPreviewDialog()

        Catch
        End Try
    End Sub

    Private Sub btnAddStyleRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RssTemplateAdd.ShowDialog()
    End Sub

  
    Public Function PrepFilename(ByVal fileName As String) As String
        On Error Resume Next
        Dim tmp As String = ""
        For x As Integer = 0 To fileName.Length - 1
            If Char.IsLetterOrDigit(fileName.Chars(x)) Then
                tmp &= fileName.Chars(x).ToString
            End If
        Next
        Return tmp
    End Function

End Class
