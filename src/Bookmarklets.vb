Imports DevComponents.DotNetBar


Public Class Bookmarklets
    Private displaying As Boolean = True
    Private Sub Bookmarklets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Sub New()
        InitializeComponent()
        InitializeBookmarklets(CurUserName)
    End Sub
    ''' <summary>
    ''' Opens the editor with a script already filled in: the fields are cleared first, and the
    ''' given source becomes the script text.
    ''' </summary>
    Sub New(ByVal source As String)
        InitializeComponent()
        InitializeBookmarklets(CurUserName)
        Me.ClearAll()
        Me.txSource.Text = source
    End Sub
    ''' <summary>
    ''' Rebuilds the tree and the group list from the file. Each top-level element is a category
    ''' named by its name attribute, and its children are bookmarklets shown by their title
    ''' attribute. For example, categories A with two entries and B with none give two group nodes
    ''' (A with two children) and a group list of A and B. If the file is missing, both lists keep
    ''' their old contents.
    ''' </summary>
    Friend Sub InitializeBookmarklets(ByVal username As String)
        Try
            displaying = True
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then
                ' Both lists are cleared before the loop, so calling this again does not duplicate
                ' categories.
                treeItems.Nodes.Clear()
                Dim xmlBookmarklets As New Chilkat.Xml
                Dim mainnode As Chilkat.Xml
                xmlBookmarklets.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                cbGroup.Items.Clear()
                mainnode = xmlBookmarklets.FirstChild
                Do Until mainnode Is Nothing
                    Dim mn As New TreeNode
                    cbGroup.Items.Add(mainnode.GetAttrValue("name"))

                    mn.Text = mainnode.GetAttrValue("name")
                    ' The "group" tag marks category nodes; AfterSelect stops on these after
                    ' writing the editor back.
                    mn.Tag = "group"
                    Dim subnode As Chilkat.Xml
                    subnode = mainnode.FirstChild
                    Do Until subnode Is Nothing
                        Dim title As String = subnode.GetAttrValue("title")
                        Dim sn As New TreeNode
                        sn.Text = title
                        mn.Nodes.Add(sn)
                        subnode = subnode.NextSibling
                    Loop
                    treeItems.Nodes.Add(mn)

                    mainnode = mainnode.NextSibling
                Loop
            Else

            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Removes the first bookmarklet element whose title matches and saves the file. The tree and
    ''' menu are changed only when fromLists is True or the file is missing. Callers that re-add the
    ''' entry right away pass False, so the visible node stays in place.
    ''' </summary>
    Sub DeleteBookmarklet(ByVal title As String, ByVal username As String, Optional ByVal fromLists As Boolean = False)
        Try

            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then

                Dim xmlBookmarklets As New Chilkat.Xml

                xmlBookmarklets.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")


                ' The search starts at the document and finds only the first bookmarklet with this
                ' title, so a duplicate title elsewhere is left in the file.
                Dim data As Chilkat.Xml = xmlBookmarklets.SearchForAttribute(Nothing, "bookmarklet", "title", title)
                If Not data Is Nothing Then
                    data.RemoveFromTree()
                End If
                Dim root As Chilkat.Xml = xmlBookmarklets.GetRoot2
                xmlBookmarklets.SaveXml(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")

            End If
            If fromLists OrElse Not System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then
                ' Reached when the profile file does not exist, or for a delete (not for the
                ' delete before a save). Then the bookmarklet tree nodes and the main window's
                ' menu are changed too.
                For Each parent As TreeNode In treeItems.Nodes
                    ' Exit For leaves only the inner loop, so one matching child is removed from
                    ' each category.
                    For Each child As TreeNode In parent.Nodes
                        If child.Text = title Then
                            child.Remove()
                            Exit For
                        End If
                    Next
                Next
                ' The main window's bookmarklet menu mirrors the file: its sub-items are
                ' categories, and their sub-items are bookmarklets.
                For Each operation As DevComponents.DotNetBar.ButtonItem In HydraMain.btnBookmarklets.SubItems
                    For Each bookmarklet As DevComponents.DotNetBar.ButtonItem In operation.SubItems
                        If bookmarklet.Text = title Then
                            operation.SubItems.Remove(bookmarklet)
                            Exit For
                        End If
                    Next
                Next
            End If

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Adds a named category element to the file and saves it, then adds a group node to the tree
    ''' and a button to the main menu. Nothing happens when the file does not exist. The group list
    ''' is not refilled here.
    ''' </summary>
    Sub AddBookmarkletCategory(ByVal categoryname As String, ByVal username As String)
        Try

            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml") Then

                Dim xmlBookmarklets As New Chilkat.Xml


                Dim mainnode As Chilkat.Xml


                xmlBookmarklets.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")


                mainnode = xmlBookmarklets.NewChild("category", "")
                mainnode.AddAttribute("name", categoryname)

                xmlBookmarklets.AddChildTree(mainnode)
                xmlBookmarklets.SaveXml(Application.StartupPath & "\profiles\" & username & "\bookmarklets.xml")
                Dim mn As New TreeNode
                mn.Text = categoryname
                mn.Tag = "group"
                treeItems.Nodes.Add(mn)
                Dim bn As New DevComponents.DotNetBar.ButtonItem
                bn.Text = categoryname
                HydraMain.btnBookmarklets.SubItems.Add(bn)

            Else

            End If

        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Empties every editor field. AfterSelect writes the editor back only while the name is
    ''' non-empty, so a cleared editor is not saved on the next selection.
    ''' </summary>
    Private Sub ClearAll()
        txName.Text = ""
        txSource.Text = ""
        cbGroup.Text = ""
        dgURLs.Rows.Clear()
        chkAddToPopup.Checked = False
        chkAutorun.Checked = False
        chkCanAutorun.Checked = False
        dgURLs.Rows.Clear()
    End Sub
    Private Sub treeItems_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeItems.AfterSelect
        Try
            displaying = True
            Dim title As String = e.Node.Text
            ' Before loading the clicked node, the editor's current contents are written back. The
            ' old entry is deleted by title first so that the re-add replaces it instead of adding
            ' a second copy. An empty editor holds no entry to write.
            If txName.Text <> "" Then
                DeleteBookmarklet(txName.Text, CurUserName)
                Dim urls As New Collection
                ' The loop stops at Count - 2, skipping the grid's last row, and empty cells are
                ' left out. For example, five rows with one blank give three URLs.
                For counter As Integer = 0 To dgURLs.Rows.Count - 2
                    If CStr(dgURLs.Rows(counter).Cells(0).Value) <> "" Then urls.Add(dgURLs.Rows(counter).Cells(0).Value)
                Next
                BookmarkletQuickAdd.AddToBookmarklets1(CurUserName, cbGroup.Text, txName.Text, txSource.Text, chkCanAutorun.Checked, chkAutorun.Checked, chkAddToPopup.Checked, urls)
            End If
            ' Category nodes have no entry to load; the editor keeps what it already held.
            If e.Node.Tag = "group" Then Exit Sub

            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml") Then

                Dim xmlBookmarklets As New Chilkat.Xml

                Dim data As New Chilkat.Xml
                Dim urlNode As Chilkat.Xml
                xmlBookmarklets.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml")
                data = xmlBookmarklets.SearchForAttribute(Nothing, "bookmarklet", "title", title)
                If data Is Nothing Then
                    Exit Sub
                Else
                    txName.Text = data.GetAttrValue("title")
                    txSource.Text = data.GetChildContent("script")
                    ' The child text is converted to Boolean. Text that does not convert raises an
                    ' error that the Catch swallows, so the fields after it are not loaded.
                    chkAddToPopup.Checked = data.GetChildContent("addtopopup")
                    chkAutorun.Checked = data.GetChildContent("autorun")
                    chkCanAutorun.Checked = data.GetChildContent("canautorun")

                    For counter As Integer = 0 To Me.cbGroup.Items.Count - 1
                        ' The group is chosen by matching the parent category's name attribute
                        ' against the group list; with no match, the group text is left unchanged.
                        If cbGroup.Items(counter) = data.GetParent.GetAttrValue("name") Then cbGroup.SelectedItem = cbGroup.Items(counter) : cbGroup.Text = cbGroup.SelectedItem.ToString : Exit For

                    Next
                    Dim urlList As New Chilkat.Xml
                    urlList = data.GetChildWithTag("urls")
                    If Not urlList Is Nothing Then
                        urlNode = urlList.FirstChild
                        Dim count As Integer = 0
                        ' Each non-empty URL is written into the row at index count, and then a
                        ' row is added so the next URL has a slot. Blank URL elements are skipped.
                        dgURLs.Rows.Clear()
                        Do Until urlNode Is Nothing
                            If Not urlNode.Content = "" Then
                                dgURLs.Rows(count).Cells(0).Value = urlNode.Content
                                count = count + 1
                                dgURLs.Rows.Add()
                            End If
                            urlNode = urlNode.NextSibling
                        Loop
                    End If
                End If
            Else

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the editor to the file and, when a category node named like the group text exists,
    ''' adds a child with the entry's name unless one already exists. If no category matches, the
    ''' file is still updated but the tree is not.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            DeleteBookmarklet(txName.Text, CurUserName)
            Dim urls As New Collection
            For counter As Integer = 0 To dgURLs.Rows.Count - 2
                If CStr(dgURLs.Rows(counter).Cells(0).Value) <> "" Then urls.Add(dgURLs.Rows(counter).Cells(0).Value)
            Next
            BookmarkletQuickAdd.AddToBookmarklets1(CurUserName, cbGroup.Text, txName.Text, txSource.Text, chkCanAutorun.Checked, chkAutorun.Checked, chkAddToPopup.Checked, urls)
            For Each parent As TreeNode In treeItems.Nodes
                If parent.Text = cbGroup.Text Then
                    Dim exists As Boolean = False
                    For Each existing As TreeNode In parent.Nodes
                        If existing.Text = txName.Text Then exists = True
                    Next
                    If Not exists Then
                        Dim child As New TreeNode
                        child.Text = txName.Text
                        parent.Nodes.Add(child)
                    End If
                    Exit For
                End If
            Next

        Catch

        End Try
    End Sub

   
    ''' <summary>
    ''' On Error Resume Next skips any failing line and continues. The user is asked whether to save
    ''' the current entry, and the editor is cleared whether the answer is yes or no.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        'save old item
        On Error Resume Next
        If MessageBoxEx.Show(msgBookmarkletSaveChanges.Text, "Hydra Browser", System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            DeleteBookmarklet(txName.Text, CurUserName)
            Dim urls As New Collection
            For counter As Integer = 0 To dgURLs.Rows.Count - 2
                If CStr(dgURLs.Rows(counter).Cells(0).Value) <> "" Then urls.Add(dgURLs.Rows(counter).Cells(0).Value)
            Next
            BookmarkletQuickAdd.AddToBookmarklets1(CurUserName, cbGroup.Text, txName.Text, txSource.Text, chkCanAutorun.Checked, chkAutorun.Checked, chkAddToPopup.Checked, urls)
        End If
        ClearAll()

    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Does nothing when no node is selected, since SelectedNode is Nothing then.
        If treeItems.SelectedNode Is Nothing Then Exit Sub
        ' The editor is emptied first, so the next selection does not write the entry back.
        ClearAll()
        ' Passing True removes the node from the tree and the main menu as well as from the file.
        DeleteBookmarklet(treeItems.SelectedNode.Text, CurUserName, True)
    End Sub

End Class
