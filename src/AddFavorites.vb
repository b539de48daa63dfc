''' <summary>
''' The form collects a URL, title, alias, category and group for a new favorite. On load it fills
''' the category list from the top-level elements of the current user's MyFavorites.xml. Choosing a
''' category reloads that file to list the category's group elements and preselect the first one.
''' Saving checks the four required fields, fetches the site's favicon through frmBrowser.getfavicon
''' and writes it to the profile's favicons folder as the host name plus ".ico". It then hands every
''' value to AddToFavorites.
''' </summary>
Public Class AddFavorites
    Inherits DevComponents.DotNetBar.Office2007Form
    Dim Dirty As Boolean

    ''' <summary>
    ''' Prefills only the URL and title; the category and group lists are filled later by the Load
    ''' and selection handlers.
    ''' </summary>
    Private Sub New(ByVal url As String, ByVal title As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txURL.Text = url
        txTitle.Text = title
        Dirty = False


    End Sub

    Private Sub AddFavorites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cbCategory.Items.Clear()
            ' If the profile has no MyFavorites.xml, the category list stays empty and the user
            ' must type a category.
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim xmlId As Chilkat.Xml
                xmlId = New Chilkat.Xml
                Dim success As Boolean
                success = xmlId.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim xmlChild As Chilkat.Xml
                ' Each direct child of the root counts as one category, and its CategoryName
                ' attribute becomes one list entry; duplicates are added as they are.
                xmlChild = xmlId.FirstChild
                Do Until xmlChild Is Nothing
                    Dim C_name As String = ""
                    C_name = xmlChild.GetAttrValue("CategoryName")
                    cbCategory.Items.Add(C_name)
                    xmlChild = xmlChild.NextSibling
                Loop
                Dirty = False
            End If
        Catch
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If CheckData() = True Then
                Dim sUrl As String = txURL.Text

                ' A relative or malformed URL makes System.Uri throw, so the error box below is
                ' shown and nothing is saved.
                Dim uri As New System.Uri(sUrl)
                Dim siteName As String = uri.Host.ToString
                Dim favicon As Icon
                ' Try to get the site's favicon
                favicon = frmBrowser.getfavicon(sUrl, siteName)
                ' The host name becomes the icon file name, so favorites on the same host share
                ' one icon file.
                Dim ficoname As String = siteName & ".ico"
                Using bm As Bitmap = favicon.ToBitmap
                    Dim sFile As String
                    sFile = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & ficoname
                    ' The icon is written before the favorite is added, so a failure here skips
                    ' AddToFavorites entirely.
                    bm.Save(sFile)
                End Using
                favicon.Dispose()

                ' Both date arguments receive the same current time, formatted by the current
                ' culture.
                AddToFavorites(txURL.Text, cbCategory.Text, Date.Now.ToString, Date.Now.ToString, cbGroup.Text, txTitle.Text, txAlias.Text, ficoname)
            Else
                DevComponents.DotNetBar.MessageBoxEx.Show(msgAddFavsDataMissing.Text, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Category, group, URL and title must be non-empty; the alias is optional, and whitespace
    ''' alone passes.
    ''' </summary>
    Private Function CheckData() As Boolean
        If cbCategory.Text = "" Then
            Return False
        ElseIf cbGroup.Text = "" Then
            Return False
        ElseIf txURL.Text = "" Then
            Return False
        ElseIf txTitle.Text = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub cbCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCategory.SelectedIndexChanged
        Try
            cbGroup.Items.Clear()
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim xmlId As Chilkat.Xml
                xmlId = New Chilkat.Xml
                Dim success As Boolean
                success = xmlId.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim catNode As Chilkat.Xml
                ' Searches the whole document for a category element whose CategoryName matches
                ' the selected text; if none matches, the group list stays cleared.
                catNode = xmlId.SearchForAttribute(Nothing, "category", "CategoryName", cbCategory.Text)
                If Not catNode Is Nothing Then
                    Dim xmlChild As Chilkat.Xml
                    xmlChild = catNode.FirstChild
                    Dim G_name As String = ""
                    ' Preselects the first group's name, or an empty string when the category has
                    ' no groups.
                    If Not xmlChild Is Nothing Then G_name = xmlChild.GetAttrValue("GroupName")
                    cbGroup.Text = G_name

                    Do Until xmlChild Is Nothing
                        Dim grpName As String = ""
                        grpName = xmlChild.GetAttrValue("GroupName")
                        cbGroup.Items.Add(grpName)
                        xmlChild = xmlChild.NextSibling
                    Loop
                    Dirty = False
                End If

            End If
        Catch
        End Try
    End Sub
End Class
