''' <summary>
''' Shows the web forms saved in the current user's profile WebForms.xml and lets the user view or
''' delete them. InitializeForms lists each top-level element's url attribute in lstForms. Selecting
''' a url reloads the file, finds the Form element with that url and shows each of its child
''' elements' type, name and contents as one row in lstFormContents. Remove deletes that Form
''' element, saves the file and drops the list entry. Each handler rereads the file from disk, so
''' the file is the only state they share.
''' </summary>
Public Class frmWebForms


  Private Sub frmWebForms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Call InitializeForms()
  End Sub

  ''' <summary>
  ''' Friend, so other code can refresh the list after the file changes; the form's Load event also
  ''' calls it.
  ''' </summary>
  Friend Sub InitializeForms()
    Try
      Me.lstForms.ResetHeaderHandler()
      Me.lstFormContents.ResetHeaderHandler()
      ' When the file is missing, lstForms is not cleared and keeps any earlier rows.
      If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml") Then
        Me.lstForms.Items.Clear()
        Dim formsXML As New Chilkat.Xml
        formsXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
        Dim node As Chilkat.Xml = formsXML.FirstChild
        ' Each direct child of the root becomes one row, whatever its tag.
        Do Until node Is Nothing
          Dim item As New ListViewItem
          item.Text = node.GetAttrValue("url")
          Me.lstForms.Items.Add(item)
          node = node.NextSibling
        Loop
      End If
    Catch

    End Try
  End Sub

  Private Sub lstForms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstForms.SelectedIndexChanged
    On Error Resume Next
    ' Clearing comes first, so old details never stay next to a new selection.
    Me.lstFormContents.Items.Clear()
    Me.lstFormContents.ResetHeaderHandler()
    If Me.lstForms.SelectedItems(0).Text = "" Then Exit Sub
    If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml") Then
      Dim mainXML As New Chilkat.Xml
      mainXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
      Dim formXML As New Chilkat.Xml
      Dim url As String = Me.lstForms.SelectedItems(0).Text
      ' If several Form elements share a url, only the first match is shown.
      formXML = mainXML.SearchForAttribute(Nothing, "Form", "url", url)
      If formXML Is Nothing = False Then
        Dim node As New Chilkat.Xml
        node = formXML.FirstChild
        Do Until node Is Nothing
          Dim item As New ListViewItem
          item.Text = node.GetChildContent("type")
          Dim itemName As New ListViewItem.ListViewSubItem
          Dim itemContents As New ListViewItem.ListViewSubItem
          itemName.Text = node.GetChildContent("name")
          itemContents.Text = node.GetChildContent("contents")
          item.SubItems.Add(itemName)
          item.SubItems.Add(itemContents)
          Me.lstFormContents.Items.Add(item)
          node = node.NextSibling
        Loop
      End If
    End If
  End Sub

  Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
    Try
      ' With nothing selected, SelectedItems(0) throws and the empty Catch ends the click quietly.
      If Me.lstForms.SelectedItems(0).Text = "" Then Exit Sub
      If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml") Then
        Dim formsXML As New Chilkat.Xml
        formsXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
        Dim node As Chilkat.Xml
        node = formsXML.SearchForAttribute(Nothing, "Form", "url", Me.lstForms.SelectedItems(0).Text)
        If node Is Nothing = False Then 'remove the node
          node.RemoveFromTree()
        End If
        formsXML.GetRoot2()
        formsXML.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
        ' Runs even when no Form element matched, so the row goes away while the file is saved
        ' unchanged.
        Me.lstForms.SelectedItems(0).Remove()
      Else

      End If
    Catch
    End Try

  End Sub

  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  Private Sub lstFormContents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFormContents.DoubleClick

  End Sub
End Class
