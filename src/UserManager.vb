#Region " Imports "

Imports System.Xml
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports ChilkatDotNet2

#End Region

''' <summary>
''' Lets an administrator list, view, add, change and delete user records kept as child elements of
''' users.xml in the application folder; each record has a name element and a pwd element holding
''' the output of mEncryption.Encrypt with CurEncText. Every handler reloads the file from disk,
''' edits it through Chilkat.Xml and saves it straight back, so the file is the shared state and
''' lstUsers is kept in step by hand. Selecting a row fills the text boxes with the name and
''' decrypted password. Save then either replaces an existing record through UserExists and
''' deleteUser, or appends a new one and seeds its profile folder. The form closes itself on Shown
''' unless CurUserName is "Admin".
''' </summary>
Public Class UserManager

    ''' <summary>
    ''' Builds one list row per child of the root element, using its name child's content for both
    ''' the item text and a sub-item; when users.xml is missing the list stays empty, and any load
    ''' error is caught and ignored.
    ''' </summary>
    Private Sub UserManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.lstUsers.ResetHeaderHandler()

            If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                Dim xmlDoc As New Chilkat.Xml
                xmlDoc.LoadXmlFile(Application.StartupPath & "\users.xml")

                Dim xmlNode As Chilkat.Xml = xmlDoc.FirstChild()

                Do Until xmlNode Is Nothing
                    Dim sUser As String = xmlNode.GetChildContent("name")
                    Dim lvItem As New ListViewItem
                    lvItem.Text = sUser
                    Dim subItem As New ListViewItem.ListViewSubItem
                    subItem.Text = sUser
                    lvItem.SubItems.Add(subItem)
                    Me.lstUsers.Items.Add(lvItem)
                    xmlNode = xmlNode.NextSibling
                Loop

                ClearTextBox()
            End If

        Catch

        End Try
    End Sub

    Private Sub UserManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Any user other than "Admin" sees the error box and the form closes at once.
        If CurUserName <> "Admin" Then
            DevComponents.DotNetBar.MessageBoxEx.Show("You are not logged in as Administrator! Window will now close!", "Insufficient Rights!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

    Private Sub lstUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUsers.SelectedIndexChanged
        Try
            ' With no selection SelectedItems(0) throws and the empty Catch ends the handler
            ' without touching the text boxes; SelectedIndexChanged also fires when the selection
            ' is cleared.
            If Me.lstUsers.SelectedItems(0).Text <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                    Dim sUserName As String = Me.lstUsers.SelectedItems(0).Text
                    Dim xmlDoc As New Chilkat.Xml
                    xmlDoc.LoadXmlFile(Application.StartupPath & "\users.xml")
                    xmlDoc.FirstChild()

                    ' SearchForContent finds the name element whose content equals the selected
                    ' text, and GetParent lifts that to its user element so the sibling pwd can be
                    ' read; with no match the call on Nothing throws and the handler exits
                    ' quietly.
                    Dim xmlNode As Chilkat.Xml = xmlDoc.SearchForContent(Nothing, "name", sUserName)
                    xmlNode = xmlNode.GetParent()
                    If xmlNode IsNot Nothing Then
                        Me.txUserName.Text = sUserName
                        ' Decrypts with the same CurEncText that btnSave passes to Encrypt, so the
                        ' text box shows the plain password.
                        Me.txPassword.Text = mEncryption.Decrypt(xmlNode.GetChildContent("pwd"), CurEncText)
                    End If
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        ' Blanking the name means the next Save only takes the replace path if the typed name
        ' already exists.
        Me.txUserName.Text = ""
        Me.txPassword.Text = ""
    End Sub

    Private Function UserExists(ByVal name As String) As Boolean
        Try
            If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                Dim xmlDoc As New Chilkat.Xml
                xmlDoc.LoadXmlFile(Application.StartupPath & "\users.xml")
                xmlDoc.FirstChild()

                ' Returns True only when some name element carries this content; a missing file,
                ' no match or any exception yields False, since an unassigned VB function returns
                ' its type's default.
                Dim xmlNode As Chilkat.Xml = xmlDoc.SearchForContent(Nothing, "name", name)
                If xmlNode IsNot Nothing Then
                    UserExists = True
                    Exit Function
                End If
            End If
            UserExists = False
        Catch

        End Try
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Nothing is saved unless both fields are filled and users.xml already exists; the
            ' file is never created here.
            If Me.txUserName.Text <> "" And Me.txPassword.Text <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                    Dim xmlDoc2 As New Chilkat.Xml
                    xmlDoc2.LoadXmlFile(Application.StartupPath & "\users.xml")
                    Dim UserName As String = Me.txUserName.Text
                    Dim pwd As String = Me.txPassword.Text
                    ' For an existing name, deleteUser first removes the old record from the file
                    ' and the list, then the file is read again so xmlDoc2 no longer holds that
                    ' record before the new one is appended and saved. Example: changing Bob's
                    ' password puts Bob's record at the end of the file and Bob's row at the end
                    ' of the list.
                    If UserExists(UserName) = True Then
                        deleteUser(Me.txUserName.Text)
                        xmlDoc2.LoadXmlFile(Application.StartupPath & "\users.xml")
                        Dim xmlParent As Chilkat.Xml = Nothing
                        xmlParent = xmlDoc2.NewChild("user", "")
                        xmlParent.NewChild("name", UserName)
                        xmlParent.NewChild("pwd", mEncryption.Encrypt(pwd, CurEncText))
                        xmlDoc2.AddChildTree(xmlParent)
                        ' A failed save raises an IOException whose message is the file path,
                        ' which the Catch below shows to the user.
                        If Not xmlDoc2.SaveXml(Application.StartupPath & "\users.xml") Then Throw New IO.IOException(Application.StartupPath & "\users.xml")
                        Me.lstUsers.Items.Add(UserName)
                    Else

                        Dim xmlParent As Chilkat.Xml = xmlDoc2.NewChild("user", "")
                        xmlParent.NewChild("name", UserName)
                        xmlParent.NewChild("pwd", mEncryption.Encrypt(pwd, CurEncText))
                        xmlDoc2.AddChildTree(xmlParent)
                        If Not xmlDoc2.SaveXml(Application.StartupPath & "\users.xml") Then Throw New IO.IOException(Application.StartupPath & "\users.xml")
                        Me.lstUsers.Items.Add(UserName)

                        ' Only the new-user path creates profiles\<name> and unpacks every entry
                        ' of Restore.zip into it; a replaced user keeps its existing profile
                        ' folder.
                        Dim Files() As String = {"*.*"}

                        System.IO.Directory.CreateDirectory(Application.StartupPath & "\profiles\" & Me.txUserName.Text)

                        Xceed.Zip.QuickZip.Unzip(Application.StartupPath & "\Restore.zip", Application.StartupPath & "\profiles\" & Me.txUserName.Text & "\", Files)
                    End If
                End If
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the user element holding this name, saves, then drops the first list row whose text
    ''' matches; if the name is absent or no row matches, the exception is caught and nothing more
    ''' happens, though by then the file may already be saved.
    ''' </summary>
    Private Sub deleteUser(ByVal userName As String)
        Try
            If userName <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                    Dim xmlDoc As New Chilkat.Xml
                    xmlDoc.LoadXmlFile(Application.StartupPath & "\users.xml")

                    Dim sUserName As String = userName

                    Dim xmlNode As Chilkat.Xml = xmlDoc.SearchForContent(Nothing, "name", sUserName)
                    xmlNode = xmlNode.GetParent
                    If xmlNode IsNot Nothing Then
                        xmlNode.RemoveFromTree()
                        xmlDoc.SaveXml(Application.StartupPath & "\users.xml")
                        Me.lstUsers.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = sUserName).Remove()
                    End If
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the record for the selected row from users.xml, then removes that row and clears the
    ''' text boxes; with no selection the first check throws and nothing changes.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.lstUsers.SelectedItems(0).Text <> "" Then
                If System.IO.File.Exists(Application.StartupPath & "\users.xml") Then
                    Dim xmlDoc As New Chilkat.Xml
                    xmlDoc.LoadXmlFile(Application.StartupPath & "\users.xml")

                    Dim sUserName As String = Me.lstUsers.SelectedItems(0).Text

                    Dim xmlNode As Chilkat.Xml = xmlDoc.SearchForContent(Nothing, "name", sUserName)
                    xmlNode = xmlNode.GetParent
                    If xmlNode IsNot Nothing Then
                        xmlNode.RemoveFromTree()
                        xmlDoc.SaveXml(Application.StartupPath & "\users.xml")
                        Me.lstUsers.SelectedItems(0).Remove()
                        ClearTextBox()
                    End If
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ClearTextBox()
        Me.txUserName.Text = ""
        Me.txPassword.Text = ""
    End Sub
End Class
