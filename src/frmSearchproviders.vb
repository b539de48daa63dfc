' Manages a per-user list of search providers stored in profiles\<CurUsername>\Providers.xml under
' the application folder, with a list view of short names and descriptions and text boxes for
' editing one provider. Each helper reloads the XML file, changes or reads it, and saves it back,
' so the file is the only shared store between calls. The URL child is the key for update and
' existence checks, while the "name" attribute, set to the short name, is the key for deletion.
' The isDirty flag links the text-box edits to the save prompts in the button handlers. Every
' helper silently does nothing when the file is missing, because none of them creates it.
Imports System.Xml
Imports System.IO
Imports Chilkat
Imports DevComponents.DotNetBar
Public Class frmSearchproviders

    ''' <summary>
    ''' Set by any TextChanged on the five edit boxes and cleared after loading or after a save that
    ''' ProviderSaved confirms; it decides whether the New and Close buttons offer to save.
    ''' </summary>
    Private isDirty As Boolean
#Region " Helper Subs to handle Providers "
    ''' <summary>
    ''' Runs after the constructor, so isDirty is reset here even if prefilled text in the
    ''' constructor raised TextChanged.
    ''' </summary>
    Private Sub frmSearchproviders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitializeProviders(CurUsername)
        isDirty = False
    End Sub

    ''' <summary>
    ''' Prefills the edit boxes from a definition; these values are not written to the file until
    ''' one of the save paths runs.
    ''' </summary>
    Sub New(ByVal searchDef As SearchProviderDefinition)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.txBaseUrl.Text = searchDef.Url
        Me.txDescription.Text = searchDef.Description
        Me.txDomain.Text = searchDef.Domain
        Me.txShortName.Text = searchDef.ShortName
        Me.txTemplate.Text = searchDef.Template
    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' The path uses CurUsername, not the username argument, and the empty Catch leaves the list in
    ''' whatever state it reached if loading or reading fails.
    ''' </summary>
    Friend Sub InitializeProviders(ByVal username As String)
        Try
            Dim newXmlNode As Xml
            Dim xmlDoc As Xml
            Dim newListItem As ListViewItem
            Dim newSubitem As ListViewItem.ListViewSubItem
            ' -----------------------------------
            ' Check for existence of Providers.xml
            ' and if it does exist, load it into a xmldoc variable and add all nodes
            ' to the Provider listview
            ' ----------------------------------
            If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                xmlDoc = New Xml()
                xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                ' Clearing first makes repeated calls (for example from UpdateProvider) rebuild
                ' the list instead of appending duplicates.
                Me.lstSearchProviders1.Items.Clear() ' Clear the listview in case this is running initially
                Me.lstSearchProviders1.ResetHeaderHandler()
                ' Get the first child <Provider> node of the root
                newXmlNode = xmlDoc.FirstChild
                ' Loop through nodes until NextSibling returns "Nothing"
                Do Until newXmlNode Is Nothing
                    ' Each Provider element becomes one row: the ShortName child as the item text
                    ' and the Description child as its first subitem.
                    newListItem = New ListViewItem
                    newListItem.Text = newXmlNode.GetChildContent("ShortName")
                    newSubitem = New ListViewItem.ListViewSubItem _
                            (newListItem, newXmlNode.GetChildContent("Description"))
                    newListItem.SubItems.Add(newSubitem)
                    Me.lstSearchProviders1.Items.Add(newListItem)
                    ' Get the next <Provider> node
                    newXmlNode = newXmlNode.NextSibling
                Loop
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Appends a new Provider element to the file and a matching row to the list view, without
    ''' checking for duplicates; callers use ProviderExists first to choose between this and
    ''' UpdateProvider.
    ''' </summary>
    Friend Sub AddToProviders(ByVal Shortname As String, ByVal Description As String, ByVal URL As String, ByVal Domain As String, ByVal Template As String, ByVal username As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                Dim xmlDoc As New Xml()
                xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                Dim newXmlNode As New Xml()
                newXmlNode = xmlDoc.NewChild("Provider", "")
                ' The "name" attribute holds the short name so DeleteProvider can find the element
                ' by attribute later.
                newXmlNode.AddAttribute("name", Shortname)
                newXmlNode.NewChild("ShortName", Shortname)
                newXmlNode.NewChild("Description", Description)
                newXmlNode.NewChild("URL", URL)
                newXmlNode.NewChild("Domain", Domain)
                newXmlNode.NewChild("Template", Template)
                xmlDoc.AddChildTree(newXmlNode)
                xmlDoc.SaveXml(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                ' The new row is added directly rather than by reloading, so its position in the
                ' list follows the file order only until the next reload.
                Dim newListItem As New ListViewItem
                newListItem.Text = Shortname
                Dim newSubitem As New ListViewItem.ListViewSubItem _
                        (newListItem, Description)
                newListItem.SubItems.Add(newSubitem)
                Me.lstSearchProviders1.Items.Add(newListItem)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Finds the record by its URL child, so the URL cannot be changed through this method.
    ''' Example: editing only the description of a provider with URL u rewrites that element, but
    ''' changing the URL to v makes ProviderExists(v) false and the callers add a second provider
    ''' instead.
    ''' </summary>
    Friend Sub UpdateProvider(ByVal Shortname As String, ByVal Description As String, ByVal URL As String, ByVal Domain As String, ByVal Template As String, ByVal username As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                Dim xmlDoc As New Xml()
                xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                Dim Node As New Xml()
                Node = xmlDoc.SearchForContent(Nothing, "URL", URL)
                Dim newXmlNode As New Xml()
                ' SearchForContent returns the URL child, so its parent is the whole Provider
                ' element that gets rewritten.
                newXmlNode = Node.GetParent
                newXmlNode.UpdateAttribute("name", Shortname)
                newXmlNode.UpdateChildContent("ShortName", Shortname)
                newXmlNode.UpdateChildContent("Description", Description)
                newXmlNode.UpdateChildContent("URL", URL)
                newXmlNode.UpdateChildContent("Domain", Domain)
                newXmlNode.UpdateChildContent("Template", Template)

                ' The list view is reloaded afterwards so it shows the new short name and description.
                xmlDoc.SaveXml(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                InitializeProviders(username)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the file exists and some URL element has exactly this content; a
    ''' missing file reaches Return Nothing, which for Boolean is False, and an exception falls out
    ''' of the function with its default False.
    ''' </summary>
    Friend Function ProviderExists(ByVal url As String, ByVal userName As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                Dim xmlDoc As New Xml()
                xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                Dim Node As New Xml()
                Node = xmlDoc.SearchForContent(Nothing, "URL", url)
                If Node Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End If
            Return Nothing
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Removes the first Provider whose "name" attribute equals the short name, saves, and then
    ''' removes the currently first selected list row, so the caller must make the target row the
    ''' only selection before calling.
    ''' </summary>
    Friend Sub DeleteProvider(ByVal ShortName As String, ByVal username As String)
        Try
            Dim xmlDoc As Xml
            If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                xmlDoc = New Xml()
                xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                ' Create an XML node
                Dim newXmlNode As New Xml()
                Dim name As Object
                ' Get the first child <Provider> node of the root
                newXmlNode = xmlDoc.FirstChild
                ' Loop through nodes until NextSibling returns "Nothing"
                Do Until newXmlNode Is Nothing
                    If newXmlNode.HasAttrWithValue("name", ShortName) Then
                        name = newXmlNode.GetAttrValue("name")
                        newXmlNode.RemoveFromTree()
                        xmlDoc.SaveXml(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                        ' After removal the first remaining row is selected, which raises
                        ' SelectedIndexChanged and loads that provider into the edit boxes.
                        Me.lstSearchProviders1.SelectedItems(0).Remove()
                        If Me.lstSearchProviders1.Items.Count > 0 Then
                            Me.lstSearchProviders1.Items(0).Selected = True
                        End If
                        ' Stops after one match, so a second provider with the same name stays in
                        ' the file.
                        Exit Do
                    End If
                    ' Get the next <Provider> node
                    newXmlNode = newXmlNode.NextSibling
                Loop
            End If
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Answering No closes without saving; answering Yes with an empty field shows a warning and
    ''' keeps the form open so nothing is lost.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            If isDirty Then
                If MessageBoxEx.Show("Data has changed, would you like to save before closing the form?", "Save Data?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If CheckIntegrity() Then
                        ' Existence is decided by URL, so the same Add-or-Update choice is made
                        ' here as in the New and Save buttons.
                        If ProviderExists(txBaseUrl.Text, CurUsername) Then
                            UpdateProvider(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                        Else
                            AddToProviders(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                        End If
                    Else
                        MessageBoxEx.Show("Please fill in all of the data and then save!", "Missing data!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
            Me.Close()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns False if any one of the five edit boxes is an empty string; whitespace counts as
    ''' filled.
    ''' </summary>
    Friend Function CheckIntegrity() As Boolean
        Try
            If Me.txBaseUrl.Text = "" Or txDescription.Text = "" Or txDomain.Text = "" Or txShortName.Text = "" Or txTemplate.Text = "" Then
                Return False
            Else
                Return True
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Reloads the file and confirms that the record with the form's URL now holds the form's short
    ''' name, description, domain and template. It returns False when the file is missing, fails to
    ''' load, has no matching URL, or any field differs, and an exception also yields False.
    ''' </summary>
    Private Function ProviderSaved() As Boolean
        Try
            If Not File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then Return False
            Dim xmlDoc As New Xml()
            If Not xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then Return False
            Dim Node As Xml = xmlDoc.SearchForContent(Nothing, "URL", txBaseUrl.Text)
            If Node Is Nothing Then Return False
            Dim rec As Xml = Node.GetParent
            Return rec.GetChildContent("ShortName") = txShortName.Text AndAlso rec.GetChildContent("Description") = txDescription.Text _
                AndAlso rec.GetChildContent("Domain") = txDomain.Text AndAlso rec.GetChildContent("Template") = txTemplate.Text
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Programmatic assignments also raise these events, which is why code that fills the boxes
    ''' resets isDirty afterwards.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txDescription.TextChanged, txDomain.TextChanged, txTemplate.TextChanged, txBaseUrl.TextChanged, txShortName.TextChanged
        isDirty = True
    End Sub

    ''' <summary>
    ''' Offers to save unsaved edits, then empties all five boxes for a new entry; an incomplete
    ''' form aborts before clearing so the typed data is kept.
    ''' </summary>
    Private Sub btnNewProvider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewProvider.Click
        Try
            If isDirty Then
                If MsgBox("Data has changed since the last save. Would you like to save changes you've enetered?", MsgBoxStyle.YesNo, "Data Changed") = MsgBoxResult.Yes Then
                    If CheckIntegrity() Then
                        If ProviderExists(txBaseUrl.Text, CurUsername) Then
                            UpdateProvider(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                        Else
                            AddToProviders(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                        End If
                    Else
                        MessageBoxEx.Show("Please fill in the data and then click Save again!", "Data Missing!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If
            End If
            ' Clearing the boxes raises TextChanged and leaves isDirty True, so a later New or
            ' Close will prompt again even with no real edits.
            txBaseUrl.Text = ""
            txDescription.Text = ""
            txDomain.Text = ""
            txShortName.Text = ""
            txTemplate.Text = ""
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current form through Update or Add depending on whether the URL is already in the
    ''' file, then verifies the result with ProviderSaved.
    ''' </summary>
    Private Sub btnSaveProvider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProvider.Click
        Try
            If CheckIntegrity() Then
                If ProviderExists(txBaseUrl.Text, CurUsername) Then
                    UpdateProvider(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                    ' isDirty is cleared only when the saved record is found in the file; failing
                    ' CheckIntegrity leaves it set.
                    isDirty = Not ProviderSaved()
                Else
                    ' If the file does not exist AddToProviders writes nothing, so ProviderSaved
                    ' returns False and isDirty stays True.
                    AddToProviders(txShortName.Text, txDescription.Text, txBaseUrl.Text, txDomain.Text, txTemplate.Text, CurUsername)
                    isDirty = Not ProviderSaved()
                End If
            Else
                MessageBoxEx.Show("Please fill in the data and then click Save again!", "Data Missing!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    Private Sub btnRemoveSearchprovider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSearchprovider.Click
        Try
            If MessageBoxEx.Show("Are you sure you want to remove selected Providers?", "Remove Provider?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The selected rows are copied into an array first because DeleteProvider removes
                ' rows and the loop changes the selection, which would alter the live
                ' SelectedItems collection during iteration. Example: three selected rows give an
                ' array of upper bound 2, that is three elements.
                Dim selected(Me.lstSearchProviders1.SelectedItems.Count - 1) As ListViewItem
                Me.lstSearchProviders1.SelectedItems.CopyTo(selected, 0)
                For Each item As ListViewItem In selected
                    ' Making each row the sole selection lets DeleteProvider remove the right row
                    ' through SelectedItems(0); SubItems(0) is the item text, that is, the short
                    ' name.
                    Me.lstSearchProviders1.SelectedItems.Clear()
                    item.Selected = True
                    DeleteProvider(item.SubItems(0).Text, CurUsername)
                Next
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first selected provider into the edit boxes by matching its ShortName child
    ''' against the list text; if no record matches, the boxes keep their previous values.
    ''' </summary>
    Private Sub lstSearchproviders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSearchProviders1.SelectedIndexChanged
        Try
            If Me.lstSearchProviders1.SelectedItems.Count > 0 Then
                If File.Exists(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml") Then
                    ' Create an XML node
                    Dim xmlDoc As New Xml
                    xmlDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUsername & "\Providers.xml")
                    ' Create an XML node and do the search
                    xmlDoc.FirstChild2()
                    Dim newXmlNode As New Xml
                    Dim name As String = Me.lstSearchProviders1.SelectedItems(0).Text
                    newXmlNode = xmlDoc.FindNextRecord("ShortName", name)
                    If newXmlNode Is Nothing Then

                    Else
                        ' These assignments raise TextChanged, so isDirty is cleared after them.
                        txBaseUrl.Text = newXmlNode.GetChildContent("URL")
                        txDescription.Text = newXmlNode.GetChildContent("Description")
                        txShortName.Text = newXmlNode.GetChildContent("ShortName")
                        txTemplate.Text = newXmlNode.GetChildContent("Template")
                        txDomain.Text = newXmlNode.GetChildContent("Domain")
                        isDirty = False
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stores the selected short name as the default in HydraMain; with no selection the index
    ''' access throws and the empty Catch leaves the default unchanged.
    ''' </summary>
    Private Sub btnProviderSetAsDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProviderSetAsDefault.Click
        Try
            If Me.lstSearchProviders1.SelectedItems(0).Text <> "" Then
                HydraMain.DefaultSearchProvider = Me.lstSearchProviders1.SelectedItems(0).Text
            End If
        Catch
        End Try
    End Sub

End Class
