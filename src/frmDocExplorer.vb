''' <summary>
''' Document explorer: the page opened in deWB beside the tree of its elements; selecting an
''' element scrolls it into view.
''' </summary>
Public Class frmDocExplorer

    ''' <summary>
    ''' The tree is rebuilt after each completed load. BeginUpdate and EndUpdate hold back
    ''' repainting while every node is added.
    ''' </summary>
    Private Sub deWB_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles deWB.DocumentCompleted
        tvDom.BeginUpdate()
        tvDom.Nodes.Clear()
        If deWB.Document IsNot Nothing Then
            Me.Text = "Document explorer - " & deWB.DocumentTitle
            ' The tree starts from the html element, so the recursion in AddElement covers every
            ' element below it.
            For Each el As HtmlElement In deWB.Document.GetElementsByTagName("html")
                AddElement(tvDom.Nodes, el)
            Next
        End If
        If tvDom.Nodes.Count > 0 Then tvDom.Nodes(0).Expand()
        tvDom.EndUpdate()
    End Sub

    ''' <summary>
    ''' Adds a node with a caption such as &lt;div id="main"&gt;, where id and name appear only when
    ''' non-empty. It then recurses depth first into the children. The node's Tag keeps the element
    ''' so that a selection can scroll to it.
    ''' </summary>
    Private Sub AddElement(ByVal nodes As TreeNodeCollection, ByVal el As HtmlElement)
        Dim caption As String = "<" & el.TagName.ToLower()
        If el.Id <> "" Then caption &= " id=""" & el.Id & """"
        If el.Name <> "" Then caption &= " name=""" & el.Name & """"
        Dim node As TreeNode = nodes.Add(caption & ">")
        node.Tag = el
        For Each child As HtmlElement In el.Children
            AddElement(node.Nodes, child)
        Next
    End Sub

    Private Sub tvDom_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvDom.AfterSelect
        Dim el As HtmlElement = TryCast(e.Node.Tag, HtmlElement)
        ' TryCast returns Nothing for a node whose Tag is not an element, so such a node does
        ' nothing instead of throwing.
        If el IsNot Nothing Then el.ScrollIntoView(True)
    End Sub
End Class
