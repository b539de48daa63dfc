' Form for viewing and editing a per-user favorites XML file kept under the application's profiles
' folder. Load walks the file's category, group and favorite elements to fill the category combo,
' the group combo and the list view. Choosing a category, group or list row loads the file again
' and refills the controls below it; a row is looked up by its URL to fill the edit fields. The
' two save paths write the site icon into the favicons folder as a bitmap, then call
' AddToFavorites. The file-reading and saving handlers discard every exception, so a missing or
' malformed file leaves the controls unchanged.
Imports System.IO
Imports System
Imports DevComponents.DotNetBar
Imports System.Drawing
Imports Chilkat
Imports Hydra.frmBrowser
Imports DevComponents.DotNetBar.Controls
Public Class FavoritesManager
    ''' <summary>
    ''' Cleared after Load and after a row is shown, and set only at the end of the new-favorite
    ''' click; btnNewFavorite offers to save the fields only while it is True.
    ''' </summary>
    Private dirty As Boolean
    Public Sub New()
        InitializeComponent()
        ' ButtonX2 has no Handles clause, so each constructor must attach it; without this line
        ' the button does nothing.
        AddHandler ButtonX2.Click, AddressOf ButtonX2_Click
    End Sub
    ''' <summary>
    ''' Fills the edit fields from the arguments so the form opens ready to save that page; ButtonX2
    ''' is attached as in the other constructor.
    ''' </summary>
    Public Sub New(ByVal category As String, ByVal Group As String, ByVal Title As String, ByVal url As String)
        InitializeComponent()
        cbCategories.Text = category
        cbGroups.Text = Group
        txUrl.Text = url
        txTitle.Text = Title
        AddHandler ButtonX2.Click, AddressOf ButtonX2_Click
    End Sub
    Private Sub FavoritesManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The file is expected to nest category elements (CategoryName attribute), group
            ' elements (GroupName) and favorite elements (title attribute plus URL, dateAdded and
            ' alias children).
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then

                Dim favXml As New Chilkat.Xml
                favXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")

                lstFavorites.Items.Clear()
                lstFavorites.ResetHeaderHandler()
                cbCategories.Items.Clear()

                Dim category As Chilkat.Xml
                category = favXml.FirstChild
                While Not category Is Nothing
                    Dim CName As String = category.GetAttrValue("CategoryName")
                    cbCategories.Items.Add(CName)

                    Dim groups As Chilkat.Xml
                    groups = category.FirstChild
                    While Not groups Is Nothing
                        Dim group As String = groups.GetAttrValue("GroupName")
                        ' The group combo is not cleared here, so it holds the groups of every
                        ' category until a category is selected.
                        cbGroups.Items.Add(group)
                        cbGroups.Text = ""

                        Dim info As Chilkat.Xml
                        info = groups.FirstChild
                        While Not info Is Nothing
                            Dim myURL As String = info.GetChildContent("URL")
                            Dim title As String = info.GetAttrValue("title")
                            Dim dateadded As String = info.GetChildContent("dateAdded")
                            Dim _alias As String = info.GetChildContent("alias")
                            Dim lvi As New ListViewItem
                            ' Column 0 holds the URL, followed by title, alias and date added;
                            ' lstFavorites_SelectedIndexChanged reads column 0 to find the entry
                            ' again.
                            lvi.Text = myURL
                            lvi.SubItems.Add(title)
                            lvi.SubItems.Add(_alias)
                            lvi.SubItems.Add(dateadded)
                            lstFavorites.Items.Add(lvi)
                            info = info.NextSibling
                        End While
                        groups = groups.NextSibling()
                    End While
                    category = category.NextSibling

                End While
                ' Selecting the first category raises cbCategories_SelectedIndexChanged, which
                ' replaces the full list with that category's first group; with no categories
                ' Items(0) throws, the catch absorbs it and dirty keeps its old value.
                cbCategories.SelectedItem = cbCategories.Items(0)
                Application.DoEvents()
                dirty = False
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cbCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCategories.SelectedIndexChanged
        Try
            Dim favXml As New Chilkat.Xml
            favXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")

            Dim category As Chilkat.Xml

            ' Returns the first category element whose CategoryName matches, so a later category
            ' with the same name is never shown.
            category = favXml.SearchForAttribute(Nothing, "category", "CategoryName", cbCategories.Text)
            If Not category Is Nothing Then
                cbGroups.Items.Clear()
                lstFavorites.Items.Clear()
                Dim groups As Chilkat.Xml
                Dim info As Chilkat.Xml
                groups = category.FirstChild

                ' Only the first group's favorites are listed; a category with no groups leaves
                ' groups as Nothing, FirstChild then throws and the combo and list stay cleared.
                info = groups.FirstChild
                Dim group As String = groups.GetAttrValue("GroupName")
                cbGroups.Text = group

                While Not info Is Nothing
                    Dim myURL As String = info.GetChildContent("URL")
                    Dim title As String = info.GetAttrValue("title")
                    Dim dateadded As String = info.GetChildContent("dateAdded")
                    Dim _alias As String = info.GetChildContent("alias")
                    Dim lvi As New ListViewItem
                    lvi.Text = myURL
                    lvi.SubItems.Add(title)
                    lvi.SubItems.Add(_alias)
                    lvi.SubItems.Add(dateadded)
                    lstFavorites.Items.Add(lvi)
                    info = info.NextSibling
                End While
                ' Starts again from the first group so the combo lists every group of this
                ' category, including the one already shown.
                While Not groups Is Nothing
                    Dim CGroup As String = groups.GetAttrValue("GroupName")
                    cbGroups.Items.Add(CGroup)
                    groups = groups.NextSibling
                End While
            Else
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub cbGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroups.SelectedIndexChanged
        Try
            Dim favXml As New Chilkat.Xml
            favXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")

            Dim category As Chilkat.Xml

            ' Searches the whole document, so a same-named group in an earlier category is the one
            ' listed; if none matches, the list is simply emptied.
            category = favXml.SearchForAttribute(Nothing, "group", "GroupName", cbGroups.Text)
            If Not category Is Nothing Then
                lstFavorites.Items.Clear()
                Dim info As Chilkat.Xml
                info = category.FirstChild
                While Not info Is Nothing
                    Dim myURL As String = info.GetChildContent("URL")
                    Dim title As String = info.GetAttrValue("title")
                    Dim dateadded As String = info.GetChildContent("dateAdded")
                    Dim _alias As String = info.GetChildContent("alias")
                    Dim lvi As New ListViewItem
                    lvi.Text = myURL
                    lvi.SubItems.Add(title)
                    lvi.SubItems.Add(_alias)
                    lvi.SubItems.Add(dateadded)
                    lstFavorites.Items.Add(lvi)
                    info = info.NextSibling
                End While
            Else
                lstFavorites.Items.Clear()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lstFavorites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFavorites.SelectedIndexChanged
        Dim myURL As String = ""
        Try
            ' The event also fires when the selection becomes empty; SelectedItems(0) then throws
            ' and the fields keep their text.
            myURL = lstFavorites.SelectedItems(0).Text
            Dim favXml As New Chilkat.Xml
            favXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
            Dim info As Chilkat.Xml
            ' SearchForContent returns the URL element itself, so GetParent is needed to reach the
            ' favorite; with duplicate URLs the first in the file supplies title and alias.
            info = favXml.SearchForContent(Nothing, "URL", myURL)
            If Not info Is Nothing Then
                Dim favorite As Chilkat.Xml
                favorite = info.GetParent
                txUrl.Text = favorite.GetChildContent("URL")
                txAlias.Text = favorite.GetChildContent("alias")
                txTitle.Text = favorite.GetAttrValue("title")
            Else
            End If
            dirty = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnNewFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFavorite.Click
        Try
            ' Because dirty is set at the end of every click that does not throw, the prompt
            ' appears from the second click onward unless Load or a row selection cleared it.
            If dirty = True Then
                If MessageBoxEx.Show(msgFavoritesManagerSaveChanges.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim Murl As String = txUrl.Text
                    ' A relative or empty URL throws here, which skips the save and leaves dirty
                    ' unchanged, while Finally still clears the fields.
                    Dim uri As New Uri(Murl)
                    Dim domain As String = uri.Host.ToString
                    Dim ficon As Icon = getfavicon(Murl, domain)
                    Dim fname As String = domain & ".ico"
                    Dim icobmp As Bitmap = ficon.ToBitmap
                    Dim icopath As String = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & fname
                    icobmp.Save(icopath.Replace("\"c, "/"c))
                    icobmp.Dispose()
                    ficon.Dispose()
                    ' Unlike ButtonX2_Click, no DeleteFavorite runs first, so an entry with the
                    ' same title is not removed beforehand.
                    AddToFavorites(txUrl.Text, cbCategories.Text, Date.Now.ToString, Date.Now.ToString, cbGroups.Text, txTitle.Text, txAlias.Text, fname)
                End If
            End If
            dirty = True
        Catch ex As Exception
        Finally
            ' Runs on every outcome, including a declined prompt or a failed save, so the fields
            ' are always blank afterwards.
            ClearAll()
        End Try
    End Sub
    Private Sub btnRemoveFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFavorite.Click
        Try
            ' Deletes by the title in the text box, not by the selected row; if no row is
            ' selected, SelectedItems(0) throws after the delete and the list keeps its rows.
            DeleteFavorite(txTitle.Text)
            If lstFavorites.SelectedItems(0).Text <> "" Then
                lstFavorites.SelectedItems(0).Remove()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Closes without consulting dirty, so unsaved field text is lost.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the favorite shown in the fields; an entry with the same title is replaced. The list
    ''' is then read again from the file.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Nothing is saved while either the URL or the title is empty.
            If txUrl.Text = "" Or txTitle.Text = "" Then Exit Sub
            Dim domain As String = New Uri(txUrl.Text).Host
            Dim fname As String = domain & ".ico"
            ' An icon that cannot be fetched or written does not stop the save; fname is still
            ' passed even though no file was written.
            Try
                Using ficon As Icon = getfavicon(txUrl.Text, domain), icobmp As Bitmap = ficon.ToBitmap
                    icobmp.Save((Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & fname).Replace("\"c, "/"c))
                End Using
            Catch ex As Exception
            End Try
            DeleteFavorite(txTitle.Text)
            AddToFavorites(txUrl.Text, cbCategories.Text, Date.Now.ToString, Date.Now.ToString, cbGroups.Text, txTitle.Text, txAlias.Text, fname)
            ' Reloading reselects the first category, so the saved entry is listed only if it
            ' belongs to that category's first group.
            FavoritesManager_Load(Me, EventArgs.Empty)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets only the text of the fields; combo items and list rows are kept.
    ''' </summary>
    Private Sub ClearAll()
        cbCategories.Text = ""
        cbGroups.Text = ""
        txUrl.Text = ""
        txTitle.Text = ""
        txAlias.Text = ""
    End Sub
End Class
