Imports System.IO

Partial Public Class HydraMain

    ''' <summary>
    ''' Opens a feed node (its ToolTipText holds the feed address) in the reader tab, as a click in
    ''' treeRSS does.
    ''' </summary>
    Friend Sub OpenRSSNode(ByVal node As TreeNode)
        If node Is Nothing OrElse node.ToolTipText = "" Then Exit Sub
        Dim Feednew As New frmRSS(node.ToolTipText, If(node.ToolTipText.ToUpper.Contains("ATOM"), "Atom", "RSS"))
        Feednew.Tag = "RSS"
        CreateNewRSSFeed(Feednew)
    End Sub

    Private Sub TreeRSSList_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeRSSList.AfterSelect
        If LoadingRSS Or rightMouseRSS Then Exit Sub
        OpenRSSNode(e.Node)
    End Sub

    Private Sub btnRSSContextOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRSSContextOpen.Click
        If treeRSS.SelectedNode IsNot Nothing AndAlso treeRSS.SelectedNode.Parent IsNot Nothing Then OpenRSSNode(treeRSS.SelectedNode)
    End Sub

    ''' <summary>A flag of the virtual folders opens its flagged items (the node's Tag is the flag id).</summary>
    Private Sub treeRSSVirtual_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles treeRSSVirtual.AfterSelect
        If LoadingRSS Or e.Node Is Nothing Then Exit Sub
        Try
            Dim virt As New RSSVirtual(CInt(e.Node.Tag))
            virt.Tag = "RSS"
            virt.MdiParent = Me
            virt.WindowState = FormWindowState.Maximized
            virt.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAddRSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddRSS.Click
        Using AddFeedForm As New RSSAddFeed()
            AddFeedForm.ShowDialog()
        End Using
    End Sub

    Private Sub btnFeedProperties_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFeedProperties.Click
        If treeRSS.SelectedNode Is Nothing OrElse treeRSS.SelectedNode.Parent Is Nothing Then Exit Sub
        Using props As New RSSChannelProperties(treeRSS.SelectedNode.ToolTipText)
            props.ShowDialog()
        End Using
    End Sub

    ''' <summary>Saves the selected feed's document to a file the user names.</summary>
    Private Sub btnSaveFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveFeed.Click
        If treeRSS.SelectedNode Is Nothing OrElse treeRSS.SelectedNode.Parent Is Nothing Then Exit Sub
        Try
            Using dlg As New SaveFileDialog With {.Filter = "RSS (*.xml)|*.xml", .FileName = "feed.xml"}
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    My.Computer.Network.DownloadFile(treeRSS.SelectedNode.ToolTipText, dlg.FileName, "", "", False, 30000, True)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Lists the feeds the shown page declares (needs the page engine's Document).</summary>
    Private Sub btnSearchForFeeds_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchForFeeds.Click
        If TypeOf Me.ActiveMdiChild Is frmBrowser Then DetectFeeds(CType(Me.ActiveMdiChild, frmBrowser).wb)
    End Sub

    ''' <summary>The RSS ribbon tab brings the RSS tab of the side panel forward.</summary>
    Private Sub ribbonRSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ribbonRSS.Click
        TabControl1.SelectedTab = tabRSS
    End Sub

    Private Sub btnStoprefreshRSS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStoprefreshRSS.Click
        BackgroundWorker1.CancelAsync()
    End Sub

    ''' <summary>Refreshes the selected feed only (BackgroundWorker2).</summary>
    Private Sub btnUpdateFeed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateFeed.Click
        If treeRSS.SelectedNode Is Nothing OrElse BackgroundWorker2.IsBusy Then Exit Sub
        btnUpdateFeed.Enabled = False
        BackgroundWorker2.RunWorkerAsync()
    End Sub

End Class
