' Keeps each profile's favorites in profiles\<user>\MyFavorites.xml, a tree of category elements
' holding group elements holding favorite elements, and mirrors it in the main form's favorites
' menu and sidebar tree. Each public routine loads the file with Chilkat.Xml, searches or changes
' it, saves it when it changed, and then updates the menu to match. InitializeFavorites rebuilds
' the menu, tree and alias list from the file. AddToFavorites and InitializeFavorites both go
' through ShowFavorite, which reuses existing category and group entries. Most routines find the
' file through CurUserName, while DeleteGroup, DeleteCategory and InitializeFavorites take the
' user name as a parameter. Every public routine catches and ignores exceptions, so a failure
' leaves the file or menu unchanged without notice.
Imports System.io
Imports Chilkat
Imports DevComponents.DotNetBar
Module modFavorites
    ''' <summary>
    ''' Removes the first favorite element whose title matches, searching category by category and
    ''' group by group, then removes menu entries with that title; nothing happens when the profile
    ''' has no MyFavorites.xml.
    ''' </summary>
    Public Sub DeleteFavorite(ByVal title As String)
        Try
            Dim favorite As Chilkat.Xml = Nothing
            Dim found As Boolean = False
                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                    Dim objxml1 As Chilkat.Xml = New Chilkat.Xml()
                    objxml1.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                    ' After FirstChild2, objxml1 refers to the first category, and the outer loop
                    ' steps through the categories with NextSibling.
                    objxml1.FirstChild2()
                    While objxml1 IsNot Nothing
                        Dim onechild As Chilkat.Xml = objxml1.FirstChild()
                        While onechild IsNot Nothing
                            ' Searching from this group node looks for a favorite element with the
                            ' given title inside the group's subtree; only the first hit is
                            ' removed.
                            favorite = onechild.SearchForAttribute(Nothing, "favorite", "title", title)
                            If favorite IsNot Nothing Then
                                favorite.RemoveFromTree()
                                found = True
                                ' This Exit While only leaves the group loop; the found flag below
                                ' stops the category loop as well.
                                Exit While
                            End If
                            onechild = onechild.NextSibling()
                        End While
                        If found = True Then
                            Exit While
                        End If
                        objxml1 = objxml1.NextSibling()
                    End While
                    ' After a match, objxml1 points at the category that held it, so GetRoot2
                    ' moves it back to the document root before SaveXml writes the whole file.
                    objxml1.GetRoot2()
                    objxml1.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                    For Each catItem As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                        For Each grpItem As DevComponents.DotNetBar.ButtonItem In catItem.SubItems
                            For Each favItem As DevComponents.DotNetBar.ButtonItem In grpItem.SubItems
                                ' Exit For leaves only the favorite loop, so the scan goes on
                                ' through the remaining groups and categories, removing a
                                ' same-titled entry from each; exiting right after Remove also
                                ' keeps For Each off the changed collection.
                                If favItem.Text = title Then
                                    grpItem.SubItems.Remove(favItem)
                                    Exit For
                                End If
                            Next
                        Next
                    Next
                End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes the first group element named groupname anywhere in the user's file, with its
    ''' favorites, then removes the first menu group of that name under each category.
    ''' </summary>
    Public Sub DeleteGroup(ByVal groupname As String, ByVal username As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml") Then
                Dim objxml1 As Chilkat.Xml = New Chilkat.Xml()
                Dim group As Chilkat.Xml = New Chilkat.Xml()

                objxml1.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                group = objxml1.SearchForAttribute(Nothing, "group", "GroupName", groupname)
                If group IsNot Nothing Then
                    group.RemoveFromTree()
                End If
                objxml1.GetRoot2()
                objxml1.SaveXml(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                For Each catItem As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    For Each grpItem As DevComponents.DotNetBar.ButtonItem In catItem.SubItems
                        If grpItem.Text = groupname Then
                            catItem.SubItems.Remove(grpItem)
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes the first category element with that name, including its groups and favorites, and
    ''' the first top-level menu item with that text.
    ''' </summary>
    Public Sub DeleteCategory(ByVal categoryname As String, ByVal username As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml") Then
                Dim objxml1 As Chilkat.Xml = New Chilkat.Xml()
                Dim objxml2 As Chilkat.Xml
                objxml1.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                objxml2 = objxml1.SearchForAttribute(Nothing, "category", "CategoryName", categoryname)
                If objxml2 IsNot Nothing Then
                    objxml2.RemoveFromTree()
                End If
                objxml1.GetRoot2()
                objxml1.SaveXml(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                For Each catItem As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    If catItem.Text = categoryname Then
                        ' Exit For right after Remove stops the For Each before it advances over
                        ' the collection it just changed.
                        HydraMain.btnFavorites.SubItems.Remove(catItem)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds a group under the named category in both the file and the menu; if the file has no such
    ''' category it is saved unchanged, but the menu still gets the group when a category item of
    ''' that name exists.
    ''' </summary>
    Public Sub AddGroup(ByVal categoryname As String, ByVal groupname As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                Dim objxml1 As Chilkat.Xml
                Dim objxml2 As Chilkat.Xml
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                objxml1 = objxml.SearchForAttribute(Nothing, "category", "CategoryName", categoryname)
                If objxml1 IsNot Nothing Then
                    objxml2 = objxml1.NewChild("group", "")
                    objxml2.AddAttribute("GroupName", groupname)
                    objxml1.AddChildTree(objxml2)
                    objxml1.Dispose()
                End If
                objxml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                objxml.Dispose()
                For Each catItem As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    If catItem.Text = categoryname Then
                        Dim b1 As New DevComponents.DotNetBar.ButtonItem
                        b1.Text = groupname
                        b1.Image = My.Resources.star
                        ' An empty Tag marks category and group items, as ShowFavorite does;
                        ' favorite items carry their URL instead.
                        b1.Tag = ""
                        catItem.SubItems.Add(b1)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends a category without checking for an existing one of the same name, which
    ''' CategoryExists can check; unlike AddToFavorites, nothing happens when the file does not
    ''' exist yet.
    ''' </summary>
    Public Sub AddCategory(ByVal categoryname As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                Dim objxml2 As Chilkat.Xml
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                objxml2 = objxml.NewChild("category", "")
                objxml2.AddAttribute("CategoryName", categoryname)
                objxml.AddChildTree(objxml2)
                objxml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim bbi As New DevComponents.DotNetBar.ButtonItem
                ' InitializeFavorites removes top-level items whose Tag is an empty string, so
                ' this marker is what lets a later rebuild clear the category.
                bbi.Tag = ""
                bbi.Image = My.Resources.favfolder_191_21
                bbi.Text = categoryname
                HydraMain.btnFavorites.SubItems.Add(bbi)
                objxml2.Dispose()
                objxml.Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' True when some URL element in the file matches url; False when the file is missing or
    ''' loading or searching throws.
    ''' </summary>
    Public Function FavoriteExists(ByVal url As String) As Boolean
        Dim exists As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                exists = objxml.SearchForContent(Nothing, "URL", url) IsNot Nothing
                Return exists
            End If
        Catch ex As Exception

        End Try
        Return exists
    End Function
    ''' <summary>
    ''' True only when a category element with that CategoryName exists; a missing file or an
    ''' exception falls through to the function's default of False.
    ''' </summary>
    Public Function CategoryExists(ByVal category As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim group As Chilkat.Xml = New Chilkat.Xml()
                group = objxml.SearchForAttribute(Nothing, "category", "CategoryName", category)
                If group Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Like CategoryExists, but matches a group element's GroupName anywhere in the file, so a
    ''' group in any category counts.
    ''' </summary>
    Public Function GroupExists(ByVal group As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim groupNode As Chilkat.Xml = New Chilkat.Xml()
                groupNode = objxml.SearchForAttribute(Nothing, "group", "GroupName", group)
                If groupNode Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Adds a favorite to the profile's MyFavorites.xml under category and group (both created when
    ''' missing; the file too), and shows it in the favorites menu and sidebar tree. iconFile is
    ''' the name of the site's icon in the profile's favicons folder.
    ''' </summary>
    Public Sub AddToFavorites(ByVal url As String, ByVal category As String, ByVal dateAdded As String, ByVal dateModified As String, ByVal group As String, ByVal title As String, ByVal [alias] As String, ByVal iconFile As String)
        Try
            Dim path As String = Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml"
            Dim objxml As New Chilkat.Xml()
            ' With no file yet, a fresh document gets the root tag favorites, and SaveXml below
            ' writes it out as the new file.
            If File.Exists(path) Then
                objxml.LoadXmlFile(path)
            Else
                objxml.Tag = "favorites"
            End If
            ' FindChildByAttribute checks only direct children, so the category is matched at the
            ' top level and the group only inside that category; a group News under Tech and one
            ' under Sports stay separate.
            Dim cat As Chilkat.Xml = FindChildByAttribute(objxml, "CategoryName", category)
            If cat Is Nothing Then
                cat = objxml.NewChild("category", "")
                cat.AddAttribute("CategoryName", category)
            End If
            Dim grp As Chilkat.Xml = FindChildByAttribute(cat, "GroupName", group)
            If grp Is Nothing Then
                grp = cat.NewChild("group", "")
                grp.AddAttribute("GroupName", group)
            End If
            ' A new favorite element is added on every call, even when one with the same title or
            ' URL exists; FavoriteExists lets callers check first.
            Dim fav As Chilkat.Xml = grp.NewChild("favorite", "")
            fav.AddAttribute("title", title)
            fav.NewChild("URL", url)
            fav.NewChild("dateAdded", dateAdded)
            fav.NewChild("dateModified", dateModified)
            fav.NewChild("alias", [alias])
            fav.NewChild("icon", iconFile)
            objxml.SaveXml(path)
            ShowFavorite(category, group, title, url, iconFile)
            ' The Contains check keeps the first URL registered for an alias, so a later favorite
            ' reusing that alias does not replace it, and an empty alias is never registered.
            If [alias] <> "" AndAlso Not HydraMain.urlAliases.Contains([alias]) Then HydraMain.urlAliases.Add(url, [alias])
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the favorites menu (btnFavorites) and the sidebar tree from the user's
    ''' MyFavorites.xml, replacing the categories shown before (another user's after a login).
    ''' </summary>
    Public Sub InitializeFavorites(ByVal username As String)
        Try
            ' Category items carry an empty Tag (see AddCategory); the menu's own items have none.
            For i As Integer = HydraMain.btnFavorites.SubItems.Count - 1 To 0 Step -1
                Dim item As DevComponents.DotNetBar.BaseItem = HydraMain.btnFavorites.SubItems(i)
                If TypeOf item.Tag Is String AndAlso CStr(item.Tag) = "" Then HydraMain.btnFavorites.SubItems.Remove(item)
            Next
            ' Only top-level nodes tagged Category are removed; their group and favorite nodes go
            ' with them.
            For i As Integer = HydraMain.treefavorites.Nodes.Count - 1 To 0 Step -1
                If TypeOf HydraMain.treefavorites.Nodes(i).Tag Is String AndAlso CStr(HydraMain.treefavorites.Nodes(i).Tag) = "Category" Then HydraMain.treefavorites.Nodes.RemoveAt(i)
            Next
            ' Cleared before the file check, so a profile without favorites ends up with no
            ' aliases.
            HydraMain.urlAliases.Clear()
            Dim path As String = Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml"
            If Not File.Exists(path) Then Exit Sub
            Dim objxml As New Chilkat.Xml()
            objxml.LoadXmlFile(path)
            ' Levels are read by position as category, group and favorite, without checking
            ' element tags.
            Dim cat As Chilkat.Xml = objxml.FirstChild()
            While cat IsNot Nothing
                Dim categoryName As String = cat.GetAttrValue("CategoryName")
                ' Passing Nothing for group and title makes ShowFavorite create only the category
                ' entries, so empty categories and groups still appear.
                ShowFavorite(categoryName, Nothing, Nothing, Nothing, Nothing)
                Dim grp As Chilkat.Xml = cat.FirstChild()
                While grp IsNot Nothing
                    Dim groupName As String = grp.GetAttrValue("GroupName")
                    ShowFavorite(categoryName, groupName, Nothing, Nothing, Nothing)
                    Dim fav As Chilkat.Xml = grp.FirstChild()
                    While fav IsNot Nothing
                        ' ShowFavorite builds the icon path from CurUserName, not from the
                        ' username passed here.
                        ShowFavorite(categoryName, groupName, fav.GetAttrValue("title"), fav.GetChildContent("URL"), fav.GetChildContent("icon"))
                        ' The address bar resolves a typed alias through urlAliases (alias as key).
                        Dim favAlias As String = fav.GetChildContent("alias")
                        If favAlias <> "" AndAlso Not HydraMain.urlAliases.Contains(favAlias) Then HydraMain.urlAliases.Add(fav.GetChildContent("URL"), favAlias)
                        fav = fav.NextSibling()
                    End While
                    grp = grp.NextSibling()
                End While
                cat = cat.NextSibling()
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first direct child of parent whose attribute attrName equals value, or Nothing;
    ''' unlike SearchForAttribute it ignores the element's tag and deeper descendants.
    ''' </summary>
    Private Function FindChildByAttribute(ByVal parent As Chilkat.Xml, ByVal attrName As String, ByVal value As String) As Chilkat.Xml
        Dim child As Chilkat.Xml = parent.FirstChild()
        While child IsNot Nothing
            If child.GetAttrValue(attrName) = value Then Return child
            child = child.NextSibling()
        End While
        Return Nothing
    End Function

    ''' <summary>
    ''' Puts category, group and (when title is given) the favorite into the favorites menu and the
    ''' sidebar tree, reusing the category and group entries already there.
    ''' </summary>
    Private Sub ShowFavorite(ByVal category As String, ByVal group As String, ByVal title As String, ByVal url As String, ByVal iconFile As String)
        Dim catItem As DevComponents.DotNetBar.ButtonItem = Nothing
        For Each b As DevComponents.DotNetBar.BaseItem In HydraMain.btnFavorites.SubItems
            ' Requiring a String Tag skips the menu's own items, which have no Tag, so a command
            ' with the same text as a category is not taken for it.
            If TypeOf b Is DevComponents.DotNetBar.ButtonItem AndAlso b.Text = category AndAlso TypeOf b.Tag Is String Then catItem = b : Exit For
        Next
        If catItem Is Nothing Then
            catItem = New DevComponents.DotNetBar.ButtonItem
            catItem.Text = category
            catItem.Tag = ""
            catItem.Image = My.Resources.favfolder_191_21
            HydraMain.btnFavorites.SubItems.Add(catItem)
        End If
        Dim catNode As TreeNode = Nothing
        For Each n As TreeNode In HydraMain.treefavorites.Nodes
            If n.Text = category AndAlso TypeOf n.Tag Is String AndAlso CStr(n.Tag) = "Category" Then catNode = n : Exit For
        Next
        If catNode Is Nothing Then
            catNode = HydraMain.treefavorites.Nodes.Add(category)
            catNode.Tag = "Category"
        End If
        ' With no group the call stops after ensuring the category, which is how
        ' InitializeFavorites shows empty categories.
        If group Is Nothing Then Exit Sub

        Dim grpItem As DevComponents.DotNetBar.ButtonItem = Nothing
        For Each b As DevComponents.DotNetBar.BaseItem In catItem.SubItems
            ' Groups are matched by text alone within this category.
            If TypeOf b Is DevComponents.DotNetBar.ButtonItem AndAlso b.Text = group Then grpItem = b : Exit For
        Next
        If grpItem Is Nothing Then
            grpItem = New DevComponents.DotNetBar.ButtonItem
            grpItem.Text = group
            grpItem.Tag = ""
            grpItem.Image = My.Resources.star
            catItem.SubItems.Add(grpItem)
        End If
        Dim grpNode As TreeNode = Nothing
        For Each n As TreeNode In catNode.Nodes
            If n.Text = group Then grpNode = n : Exit For
        Next
        If grpNode Is Nothing Then
            grpNode = catNode.Nodes.Add(group)
            grpNode.Tag = "Group"
        End If
        ' Favorites are not deduplicated: each call with a title adds a new menu item and tree
        ' node, so calling twice with the same title shows it twice.
        If title Is Nothing Then Exit Sub

        Dim favItem As New DevComponents.DotNetBar.ButtonItem
        favItem.Text = title
        favItem.Tag = url
        ' iconFile is only a file name; the folder is the current user's favicons directory.
        Dim iconPath As String = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & iconFile
        If iconFile <> "" AndAlso File.Exists(iconPath) Then
            Try
                ' Reading the bytes into a MemoryStream avoids keeping the icon file open, as
                ' Image.FromFile would; an unreadable icon is swallowed and the item simply has no
                ' image.
                favItem.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(iconPath)))
                ' The image list keeps the first image added for each icon file name, and the tree
                ' node below refers to it by that key.
                If Not HydraMain.imgFavorites.Images.ContainsKey(iconFile) Then HydraMain.imgFavorites.Images.Add(iconFile, favItem.Image)
            Catch ex As Exception
            End Try
        End If
        AddHandler favItem.Click, AddressOf HydraMain.clickonfavorite
        grpItem.SubItems.Add(favItem)
        Dim favNode As TreeNode = grpNode.Nodes.Add(title)
        favNode.Tag = url
        ' The tree shows the site's icon from imgFavorites, keyed by the icon's file name.
        favNode.ImageKey = iconFile : favNode.SelectedImageKey = iconFile
    End Sub
End Module
