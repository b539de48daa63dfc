Partial Public Class HydraMain
    ''' <summary>
    ''' The feed commands act on the selected treeRSS node and need a feed (a node with a parent);
    ''' on a feed type node or with no selection they are disabled.
    ''' </summary>
    Friend Sub EnableRSSButtons()
        Dim isFeed As Boolean = treeRSS.SelectedNode IsNot Nothing AndAlso treeRSS.SelectedNode.Parent IsNot Nothing
        For Each b As DevComponents.DotNetBar.ButtonItem In New DevComponents.DotNetBar.ButtonItem() {btnRSSContextOpen, btnRSSContextDelete, btnDeleteChannel, btnUnsubscribe, btnFeedProperties}
            If b IsNot Nothing Then b.Enabled = isFeed
        Next
    End Sub
End Class
