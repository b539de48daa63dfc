Partial Public Class HydraMain

    ' Clip collector: the Collector menu adds the active page's selection as the page's own
    ' context menu does, and clears the collected clips after asking.
    Private Sub btnAddToClipboardContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToClipboardContainer.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            CType(Me.ActiveMdiChild, frmBrowser).tsmAddToModule1_Click(sender, e)
        End If
    End Sub

    Private Sub btnclearContainer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclearContainer.Click
        If DevComponents.DotNetBar.MessageBoxEx.Show(msgClearCollector.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Clips.Clear()
        End If
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then
            Dim activeC As frmBrowser = CType(Me.ActiveMdiChild, frmBrowser)
            If activeC.wb.Document IsNot Nothing Then activeC.wb.Document.ExecCommand("SelectAll", False, DBNull.Value)
        End If
    End Sub

    ' Favorites side panel: its bar's Delete and the context menu act on the selected node as the
    ' Delete key does.
    Private Sub btnDeleteFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFavorite.Click, btnDeletefavoriteShortcut.Click
        treefavorites_KeyUp(treefavorites, New KeyEventArgs(Keys.Delete))
    End Sub

    Private Sub btnOpenFavoriteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFavoriteShortcut.Click
        If treefavorites.SelectedNode IsNot Nothing Then DisplayFavorite(CStr(treefavorites.SelectedNode.Tag))
    End Sub

    ' Favorites ribbon: Categories opens the groups and categories form.
    Private Sub btnFavoriteCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFavoriteCategories.Click
        FavoritesManager.ShowDialog()
    End Sub

    ''' <summary>
    ''' Open and Delete apply to the selected node only; category and group nodes do not open.
    ''' </summary>
    Private Sub bFavorites_PopupShowing(ByVal sender As Object, ByVal e As System.EventArgs) Handles bFavorites.PopupShowing
        Dim node As TreeNode = treefavorites.SelectedNode
        btnDeletefavoriteShortcut.Enabled = node IsNot Nothing
        btnOpenFavoriteShortcut.Enabled = node IsNot Nothing AndAlso CStr(node.Tag) <> "Group" AndAlso CStr(node.Tag) <> "Category"
    End Sub

    ' The dragged link is kept in draggedLink, read from the URL drag format as the RSS tree does.
    Private Sub treefavorites_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles treefavorites.DragOver
        e.Effect = DragDropEffects.None
        If e.Data.GetDataPresent("text") Then
            Try
                draggedLink = System.Text.Encoding.ASCII.GetString(CType(e.Data.GetData("UniformResourceLocator"), System.IO.MemoryStream).ToArray()).TrimEnd(Chr(0))
                e.Effect = DragDropEffects.Link
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A link dropped on a node becomes a favorite in that node's group (a category's "Default"
    ''' group), titled with the link.
    ''' </summary>
    Private Sub treefavorites_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles treefavorites.DragDrop
        Try
            Dim dropnode As TreeNode = treefavorites.GetNodeAt(treefavorites.PointToClient(New Point(e.X, e.Y)))
            If dropnode Is Nothing OrElse draggedLink = "" Then Exit Sub
            If CStr(dropnode.Tag) <> "Category" AndAlso CStr(dropnode.Tag) <> "Group" Then dropnode = dropnode.Parent
            Dim category As String = dropnode.Text
            Dim group As String = "Default"
            If CStr(dropnode.Tag) = "Group" Then
                group = dropnode.Text
                category = dropnode.Parent.Text
            End If
            AddToFavorites(draggedLink, category, Date.Now.ToString, Date.Now.ToString, group, draggedLink, "", "")
        Catch ex As Exception
        End Try
    End Sub

    ' Presets: the current page goes to a preset through the same dialog as the page's menu.
    Private Sub btnAddUrlToPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUrlToPreset.Click
        Dim url As String = ""
        If TypeOf Me.ActiveMdiChild Is frmBrowser AndAlso CType(Me.ActiveMdiChild, frmBrowser).wb.Url IsNot Nothing Then
            url = CType(Me.ActiveMdiChild, frmBrowser).wb.Url.ToString
        End If
        Dim quickAdd As New WebQuickSiteAdd(url)
        quickAdd.ShowDialog()
    End Sub
End Class
