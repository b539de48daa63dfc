' Edits the browser's named presets, each stored as a preset element in the current user's
' Presets.xml with name, description, alias and default attributes and one item element holding a
' url child per site. The combo box lists preset names and the list view shows the sites of the
' chosen one. Choosing a name reloads the fields from the file, and each save, preset delete or
' site delete loads the file afresh, changes the tree and writes it back. A save is a delete
' followed by an append, so it goes through DeletePreset's confirmation, and it also adds the name
' to the main window's preset menu.
Imports DevComponents.DotNetBar

Public Class Configurator
    Dim dirty As Boolean
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ' A closed dialog is disposed, with the links to the message boxes it owned: left to the finalizer at
    ' exit, those boxes lay it out again after its fonts are gone.
    Private Sub Configurator_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Any failure during load is swallowed, so the dialog still opens with whatever was filled
    ''' before the error.
    ''' </summary>
    Private Sub Configurator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.ListViewEx1.ResetHeaderHandler()
            InitializePresets()
            If Me.cbPresets.Items.Count > 0 Then
                ' Setting index 0 raises SelectedIndexChanged, which replaces the site list built
                ' by InitializePresets with the sites of the first preset only.
                Me.cbPresets.SelectedIndex = 0
                Application.DoEvents()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the name list from every preset under the root, but fills the site list with the
    ''' urls of all presets in turn, to be narrowed by a later selection. Without the file nothing
    ''' changes, and On Error Resume Next lets a failing read carry on to the next statement.
    ''' </summary>
    Friend Sub InitializePresets()
        On Error Resume Next
        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
            Dim xml As New Chilkat.Xml
            Dim nextPreset As Chilkat.Xml
            Dim innerPreset As Chilkat.Xml

            xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

            ' Clearing first keeps names from doubling when this runs again on an open dialog.
            Me.cbPresets.Items.Clear()
            nextPreset = xml.FirstChild
            Do While Not nextPreset Is Nothing
                Me.cbPresets.Items.Add(nextPreset.GetAttrValue("name"))
                innerPreset = nextPreset.FirstChild
                Do While Not innerPreset Is Nothing
                    Dim url1 As String = innerPreset.GetChildContent("url")
                    ' The url child is what the list shows. It also rides in Tag, and the site
                    ' delete later searches the file by that value.
                    Me.ListViewEx1.Items.Add(url1).Tag = innerPreset.GetChildContent("url")
                    innerPreset = innerPreset.NextSibling()
                Loop
                nextPreset = nextPreset.NextSibling()
            Loop
            dirty = False
        Else

        End If
    End Sub
    ''' <summary>
    ''' The result is also True when the file or the name is missing, or when an error is swallowed,
    ''' so callers can read False only as the user's refusal.
    ''' </summary>
    Function DeletePreset(ByVal name As String) As Boolean
        ' False when the user keeps the preset: nothing is deleted then.
        DeletePreset = True
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                Dim xml As New Chilkat.Xml
                Dim Preset As Chilkat.Xml

                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

                ' The search starts with no node, so the first preset element in the file with
                ' that name attribute is the one taken.
                Preset = xml.SearchForAttribute(Nothing, "preset", "name", name)
                If Not Preset Is Nothing Then
                    If MessageBoxEx.Show(Me.msgPresetDelete1.Text + name + Me.msgPresetsDelete2.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Preset.RemoveFromTree()
                        Me.cbPresets.Items.Remove(name)
                        ' After a removal, the first name is selected only when at least two
                        ' remain: with three presets, deleting one leaves two and selects the
                        ' first; with two, deleting one leaves one and selects nothing.
                        If Me.cbPresets.Items.Count > 1 Then
                            Me.cbPresets.SelectedItem = Me.cbPresets.Items(0)
                        End If
                    Else
                        Return False
                    End If
                End If
                ' The object is pointed back at the document root so that the whole tree is
                ' written.
                xml.GetRoot2()
                ' The file is rewritten even when no preset matched the name.
                xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
            End If
        Catch
        End Try
    End Function
    ''' <summary>
    ''' url only fills the prompt; url1, taken from the row's Tag, is the value looked up in the
    ''' file.
    ''' </summary>
    Sub DeletePresetItem(ByVal url As String, ByVal url1 As String)
        Try
            If MessageBoxEx.Show(Me.msgPresetDelete1.Text + url + Me.msgDeleteFromPreset3.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                    Dim xml As New Chilkat.Xml
                    Dim Preset As Chilkat.Xml


                    xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

                    ' The search starts at the file root with no start node, so it covers every
                    ' preset, not just the selected one. The match is the url child: its item goes,
                    ' or the preset would open an empty tab in its place.
                    Preset = xml.SearchAllForContent(Nothing, url1)
                    If Not Preset Is Nothing Then
                        Preset.GetParent().RemoveFromTree()
                    End If
                    ' The selected row is removed even when nothing in the file matched, so the
                    ' caller must ensure a row is selected.
                    Me.ListViewEx1.SelectedItems(0).Remove()
                    xml.GetRoot2()
                    xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Else

                End If
            End If
        Catch
        End Try

    End Sub

    Private Sub btnDeletePreset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeletePreset.Click
        Try
            ' The name is read before DeletePreset runs, because that call changes the combo box's
            ' selection.
            Dim PresetName As String = Me.cbPresets.Text
            If Not DeletePreset(PresetName) Then Exit Sub
            ' Only the first menu entry with exactly this text is removed, and none is removed
            ' when the user keeps the preset.
            For i As Integer = 0 To HydraMain.btnPresets.SubItems.Count - 1
                If HydraMain.btnPresets.SubItems.Item(i).Text = PresetName Then
                    HydraMain.btnPresets.SubItems.Remove(i)
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Empties the editor fields and the site list without touching the file.
    ''' </summary>
    Private Sub ClearAll()
        Me.cbPresets.Text = ""
        Me.txAlias.Text = ""
        Me.txDescription.Text = ""
        Me.chkDefault.Checked = False
        Me.ListViewEx1.Items.Clear()
    End Sub
    Private Sub btnRemoveSearchprovider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSearchprovider.Click
        'Applies to presets and xml files.
        Try
            ' SelectedItems(0) throws when no row is selected, and the Catch turns that case into
            ' no action.
            If Me.ListViewEx1.SelectedItems(0) Is Nothing = False Then
                If Me.ListViewEx1.SelectedItems(0).Text <> "" Then
                    Dim url As String = Me.ListViewEx1.SelectedItems(0).Text
                    Dim url1 As String = CType(Me.ListViewEx1.SelectedItems(0).Tag, String)
                    DeletePresetItem(url, url1)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With unsaved changes the user may save first. Declining leaves the fields as they were, so
    ''' no blank preset is started.
    ''' </summary>
    Private Sub btnNewProvider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewProvider.Click
        If dirty = True Then
            If MessageBoxEx.Show(Me.msgPresetSaveChanges.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                SavePreset()
                ClearAll()
            Else
            End If
        Else
            ClearAll()
        End If
    End Sub
    ''' <summary>
    ''' Saving a name that already exists asks to delete it: on Yes, the old element goes and a new
    ''' one with the current fields is appended at the end of the file, and on No nothing is
    ''' written. A new name skips the prompt.
    ''' </summary>
    Sub SavePreset()
        Try
            'Delete preset if exists - this is also a possible overwrite method.
            Dim name As String = Me.cbPresets.Text, description As String = Me.txDescription.Text, presetAlias As String = Me.txAlias.Text, isDefault As Boolean = Me.chkDefault.Checked
            ' The sites are copied out before DeletePreset runs. An empty list gives the bound -1
            ' and so a zero-length array.
            Dim sites(Me.ListViewEx1.Items.Count - 1) As ListViewItem
            Me.ListViewEx1.Items.CopyTo(sites, 0)
            If Not DeletePreset(name) Then Exit Sub
            ' DeletePreset takes the name out of the list, which clears or reselects the fields and the sites.
            Me.cbPresets.Text = name : Me.txDescription.Text = description : Me.txAlias.Text = presetAlias : Me.chkDefault.Checked = isDefault
            ' Clearing first detaches the copied items, so AddRange can add the same objects back.
            Me.ListViewEx1.Items.Clear() : Me.ListViewEx1.Items.AddRange(sites)
            ' Without the file nothing is written and the main window's menu is left unchanged.
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                Dim xml As New Chilkat.Xml
                Dim Preset As Chilkat.Xml


                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Preset = xml.NewChild("preset", "")
                Preset.AddAttribute("name", Me.cbPresets.Text)
                Preset.AddAttribute("description", Me.txDescription.Text)
                Preset.AddAttribute("alias", Me.txAlias.Text)
                If Me.chkDefault.Checked = True Then
                    Preset.AddAttribute("default", "1")
                Else
                    Preset.AddAttribute("default", "0")
                End If
                ' Each listed site is written back as an item with its url, as the other writers do.
                For Each site As ListViewItem In Me.ListViewEx1.Items
                    ' The url is read from Tag rather than Text, the same value that a site delete
                    ' searches for.
                    Preset.NewChild("item", "").NewChild("url", CStr(site.Tag))
                Next

                xml.AddChildTree(Preset)
                ' A failed write becomes an IOException whose message is the file path, and the
                ' Catch below shows it to the user.
                If Not xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then Throw New IO.IOException(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim subItem As New DevComponents.DotNetBar.ButtonItem
                subItem.Text = Me.cbPresets.Text
                ' A name saved before in this session has its key and its menu entry already.
                If Not HydraMain.colCategories.Contains(Me.cbPresets.Text) Then
                    HydraMain.colCategories.Add(Me, Me.cbPresets.Text, Nothing, Nothing)
                    HydraMain.btnPresets.SubItems.Add(subItem)
                End If
            Else

            End If
        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the editor from the preset named by the combo text. A name not found in the file
    ''' only empties the site list and leaves the other fields as they were.
    ''' </summary>
    Private Sub cbPresets_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPresets.SelectedIndexChanged
        On Error Resume Next
        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
            Dim xml As New Chilkat.Xml
            Dim Preset As Chilkat.Xml
            Dim innerPreset As Chilkat.Xml
            Dim DefaultChk As String

            Me.ListViewEx1.Items.Clear()
            Me.ListViewEx1.ResetHeaderHandler()
            xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

            Preset = xml.SearchForAttribute(Nothing, "preset", "name", Me.cbPresets.Text)

            If Preset IsNot Nothing Then
                Me.txAlias.Text = Preset.GetAttrValue("alias")
                Me.txDescription.Text = Preset.GetAttrValue("description")
                DefaultChk = Preset.GetAttrValue("default")
                ' Only the exact value "0" clears the box, so a missing or any other default value
                ' ticks it.
                If DefaultChk = "0" Then
                    Me.chkDefault.Checked = False
                Else
                    Me.chkDefault.Checked = True
                End If
                innerPreset = Preset.FirstChild
                Do While innerPreset IsNot Nothing
                    Dim url1 As String = innerPreset.GetChildContent("url")
                    Me.ListViewEx1.Items.Add(url1).Tag = innerPreset.GetChildContent("url")
                    innerPreset = innerPreset.NextSibling()
                Loop
            End If
            dirty = False
        Else

        End If
    End Sub

    ''' <summary>
    ''' The alias step below runs even when SavePreset stopped early because the user declined the
    ''' overwrite.
    ''' </summary>
    Private Sub btnSaveProvider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveProvider.Click
        SavePreset()
        ' An alias is registered with the main window only when one was typed and is not registered yet.
        If Me.txAlias.Text <> "" AndAlso Not HydraMain.PresetAliases.Contains(Me.txAlias.Text) Then
            HydraMain.PresetAliases.Add(Me.cbPresets.Text, Me.txAlias.Text, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Links in the tooltip's markup open in a new tab of the main window. An empty target does
    ''' nothing, and errors are ignored.
    ''' </summary>
    Private Sub SuperTooltip1_MarkupLinkClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.MarkupLinkClickEventArgs) Handles SuperTooltip1.MarkupLinkClick
        Try
            If e.HRef <> "" Then
                HydraMain.CreateNewTab(e.HRef)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
