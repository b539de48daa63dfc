Imports DevComponents.DotNetBar

''' <summary>
''' Edits the per-user identity list kept in Identities.xml under the profiles folder. The Dirty
''' flag records unsaved edits in the text fields, and each action that would discard them first
''' asks whether to save.
''' </summary>
Public Class frmProfiles

    ''' <summary>
    ''' Set by Fields_TextChanged and reset after every programmatic fill or clear, so it is True
    ''' only after the user has typed into a text field. chkDefault is not wired to it, so toggling
    ''' the checkbox alone does not mark the form dirty.
    ''' </summary>
    Private Dirty As Boolean

    ''' <summary>
    ''' The list is filled only if Identities.xml already exists; nothing here creates the file.
    ''' </summary>
    Private Sub frmProfiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstProfiles.ResetHeaderHandler()
        InitializeIdentities()
    End Sub

    ''' <summary>
    ''' Rebuilds the list with one item per child of the XML root. It reads each child's name
    ''' attribute whatever the child's tag is, walking FirstChild then NextSibling until Nothing.
    ''' Any load error leaves the list as far as it got.
    ''' </summary>
    Private Sub InitializeIdentities()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then
                lstProfiles.Items.Clear()
                lstProfiles.ResetHeaderHandler()
                lstProfiles.ResetHeaderHandler()
                Dim xml As New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                Dim b As Chilkat.Xml = xml.FirstChild
                Do While (b Is Nothing) = False
                    Dim item As New ListViewItem
                    item.Text = b.GetAttrValue("name")
                    lstProfiles.Items.Add(item)
                    b = b.NextSibling
                Loop
                ' Filling the list does not touch the text fields, so this only discards any
                ' earlier edit state.
                Dirty = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes the first Identity element whose name attribute equals the current profile name,
    ''' writes the file back and drops the matching list item. clearFields is False when called from
    ''' SaveIdentity, so the fields survive for AddIdentity to read. If no element matches, neither
    ''' the file nor the list changes.
    ''' </summary>
    Private Sub DeleteIdentity(Optional ByVal clearFields As Boolean = True)
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then
                Dim xml As New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                Dim b As Chilkat.Xml = xml.SearchForAttribute(Nothing, "Identity", "name", txProfileName.Text)
                If b Is Nothing = False Then
                    b.RemoveFromTree()
                    ' Moves the xml reference to the document root so SaveXml writes the whole
                    ' tree rather than a subtree.
                    xml.GetRoot2()
                    xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                    ' The removed identity's own item: on a save after another item was picked,
                    ' the selected item is that other one.
                    For Each item As ListViewItem In lstProfiles.Items
                        If item.Text = txProfileName.Text Then item.Remove() : Exit For
                    Next
                    If clearFields Then
                        ClearAll()
                    End If
                End If
            End If
        Catch ex As Exception
            Dim d As New frmError
            d.err = ex
            d.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' A save is a replace: the old element with this name is deleted, then a fresh one is built
    ''' from the fields. For example, editing the phone number of identity "Work" removes the stored
    ''' "Work" node and appends a new "Work" node. The list item therefore moves to the end of the
    ''' list.
    ''' </summary>
    Private Sub SaveIdentity()
        Try
            If txProfileName.Text <> "" Then
                ' Must run before AddIdentity, because AddIdentity skips the write when an element
                ' with this name still exists.
                DeleteIdentity(False)
                AddIdentity()
            Else
                MessageBoxEx.Show("Please enter name for your identity!", "Missing data!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends a new Identity element built from every field, saves, and adds a list item. It does
    ''' nothing when the file is missing or when the name is already present. Load or save failures
    ''' are raised as IOException carrying the path, and frmError shows them.
    ''' </summary>
    Private Sub AddIdentity()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then
                Dim xml As New Chilkat.Xml
                If Not xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then Throw New IO.IOException(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                Dim b As Chilkat.Xml = xml.SearchForAttribute(Nothing, "Identity", "name", txProfileName.Text)
                If b Is Nothing Then
                    Dim newIdentity As New Chilkat.Xml
                    newIdentity.Tag = "Identity"
                    newIdentity.AddAttribute("name", txProfileName.Text)
                    newIdentity.AddAttribute("description", txDescription.Text)
                    newIdentity.NewChild("FirstName", txName.Text)
                    newIdentity.NewChild("FamilyName", txLastName.Text)
                    newIdentity.NewChild("MiddleName", txMiddleName.Text)
                    newIdentity.NewChild("Mail", txMail.Text)
                    newIdentity.NewChild("Website", txURL.Text)
                    newIdentity.NewChild("City", txCity.Text)
                    newIdentity.NewChild("ZIP", txZipPO.Text)
                    newIdentity.NewChild("State", txState.Text)
                    newIdentity.NewChild("Country", txCountry.Text)
                    newIdentity.NewChild("Address", txAddress.Text)
                    newIdentity.NewChild("Phone", txPhone.Text)
                    newIdentity.NewChild("Mobile", txMobile.Text)
                    newIdentity.NewChild("Username", txUsername.Text)
                    newIdentity.NewChild("Password", txPassword.Text)
                    newIdentity.NewChild("Fax", txfax.Text)
                    ' The Boolean is stored as its string form, which CBool in
                    ' lstProfiles_SelectedIndexChanged converts back.
                    newIdentity.NewChild("Default", chkDefault.Checked)
                    xml.AddChildTree(newIdentity)
                    If Not xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then Throw New IO.IOException(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                    Dim item As New ListViewItem
                    item.Text = txProfileName.Text
                    lstProfiles.Items.Add(item)
                    Dirty = False
                End If
            End If
        Catch ex As Exception
            Dim d As New frmError
            d.err = ex
            d.ShowDialog()
        End Try
    End Sub

    Private Sub btnSaveProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveProfile.Click
        SaveIdentity()
    End Sub

    ''' <summary>
    ''' Each assignment fires Fields_TextChanged and sets Dirty to True, so the reset on the last
    ''' line has to come after them.
    ''' </summary>
    Private Sub ClearAll()
        txProfileName.Text = ""
        txDescription.Text = ""
        txName.Text = ""
        txLastName.Text = ""
        txMiddleName.Text = ""
        txMail.Text = ""
        txURL.Text = ""
        txCity.Text = ""
        txZipPO.Text = ""
        txState.Text = ""
        txCountry.Text = ""
        txAddress.Text = ""
        txPhone.Text = ""
        txUsername.Text = ""
        txPassword.Text = ""
        txMobile.Text = ""
        txfax.Text = ""
        chkDefault.Checked = False
        Dirty = False
    End Sub

    ''' <summary>
    ''' The event also fires when the selection is cleared. SelectedItems(0) then throws, and the
    ''' empty Catch turns that into a no-op.
    ''' </summary>
    Private Sub lstProfiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProfiles.SelectedIndexChanged
        Try
            ' The name is captured first because SaveIdentity below may remove and re-add list
            ' items.
            Dim sSelected As String = lstProfiles.SelectedItems(0).Text
            If Dirty = False Then
                ClearAll()
            Else
                ' When the user answers Yes, the fields still hold the previous identity, so that
                ' identity is saved before the selected one overwrites the fields.
                If MessageBoxEx.Show("Would you like to save changes you entered?", "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    SaveIdentity()
                Else
                    ClearAll()
                End If
            End If
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml") Then
                Dim xml As New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Identities.xml")
                Dim child As New Chilkat.Xml
                child = xml.SearchForAttribute(Nothing, "Identity", "name", sSelected)
                If child Is Nothing Then
                    'No Identities
                Else
                    'GetIdentity
                    txProfileName.Text = child.GetAttrValue("name")
                    txDescription.Text = child.GetAttrValue("description")
                    txName.Text = child.GetChildContent("FirstName")
                    txLastName.Text = child.GetChildContent("FamilyName")
                    txMiddleName.Text = child.GetChildContent("MiddleName")
                    txMail.Text = child.GetChildContent("Mail")
                    txURL.Text = child.GetChildContent("Website")
                    txCity.Text = child.GetChildContent("City")
                    txZipPO.Text = child.GetChildContent("ZIP")
                    txState.Text = child.GetChildContent("State")
                    txCountry.Text = child.GetChildContent("Country")
                    txAddress.Text = child.GetChildContent("Address")
                    txPhone.Text = child.GetChildContent("Phone")
                    txUsername.Text = child.GetChildContent("Username")
                    txPassword.Text = child.GetChildContent("Password")
                    txMobile.Text = child.GetChildContent("Mobile")
                    txfax.Text = child.GetChildContent("Fax")
                    ' CBool expects the "True"/"False" text written by AddIdentity. If the
                    ' conversion throws, the Catch skips the Dirty reset below, and the form stays
                    ' dirty.
                    chkDefault.Checked = CBool(child.GetChildContent("Default"))
                End If
            End If
            ' The field assignments above set Dirty to True through TextChanged; this undoes that,
            ' so a freshly loaded identity counts as unedited.
            Dirty = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes by the name currently in txProfileName, not by the list selection, then clears the
    ''' fields.
    ''' </summary>
    Private Sub btnDeleteprofile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteprofile.Click
        DeleteIdentity()
    End Sub

    ''' <summary>
    ''' Starts a blank entry. The list gains an item only when the new identity is saved.
    ''' </summary>
    Private Sub btnAddProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProfile.Click
        If Dirty = False Then
            ClearAll()
        Else
            If MessageBoxEx.Show("Would you like to save changes you entered?", "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                SaveIdentity()
                ClearAll()
            Else
                ClearAll()
            End If
        End If
    End Sub

    ''' <summary>
    ''' SaveIdentity with an empty name only shows a warning, and the form closes anyway.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If Dirty = False Then
            Me.Close()
        Else
            If MessageBoxEx.Show("Would you like to save changes you entered?", "Save Changes?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                SaveIdentity()
                Me.Close()
            Else
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for every text field.
    ''' </summary>
    Private Sub Fields_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txUsername.TextChanged, txZipPO.TextChanged, txState.TextChanged, txProfileName.TextChanged, txPhone.TextChanged, txPassword.TextChanged, txName.TextChanged, txMobile.TextChanged, txMiddleName.TextChanged, txMail.TextChanged, txLastName.TextChanged, txfax.TextChanged, txDescription.TextChanged, txCountry.TextChanged, txCity.TextChanged, txAddress.TextChanged, txURL.TextChanged
        Dirty = True
    End Sub

End Class
