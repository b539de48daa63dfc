Imports System.io
Imports Chilkat
Imports DevComponents.DotNetBar
Module modFavorites
    ''' <summary>
    ''' Title acts as the key. The file loses only the first favorite with that title, but the menu
    ''' loses one matching entry in every group.
    ''' </summary>
    Public Sub DeleteFavorite(ByVal title As String)
        ' Every failure is swallowed, so callers get no sign of whether the file or the menu
        ' changed.
        Try
            Dim favorite As Chilkat.Xml = Nothing
            Dim found As Boolean = False
                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                    Dim objxml1 As Chilkat.Xml = New Chilkat.Xml()
                    objxml1.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                    ' FirstChild2 moves this cursor onto the first category, so the outer loop
                    ' walks categories as siblings and each group subtree is searched in turn.
                    objxml1.FirstChild2()
                    While objxml1 IsNot Nothing
                        Dim onechild As Chilkat.Xml = objxml1.FirstChild()
                        While onechild IsNot Nothing
                            favorite = onechild.SearchForAttribute(Nothing, "favorite", "title", title)
                            If favorite IsNot Nothing Then
                                favorite.RemoveFromTree()
                                found = True
                                Exit While
                            End If
                            onechild = onechild.NextSibling()
                        End While
                        If found = True Then
                            Exit While
                        End If
                        objxml1 = objxml1.NextSibling()
                    End While
                    ' Returns the cursor to the document root so the whole tree is written back.
                    objxml1.GetRoot2()
                    objxml1.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                    ' The menu mirrors the file as categories, then groups, then favorites, and
                    ' every sub-item is cast to ButtonItem.
                    For Each ddd As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                        For Each ddf As DevComponents.DotNetBar.ButtonItem In ddd.SubItems
                            For Each ddg As DevComponents.DotNetBar.ButtonItem In ddf.SubItems
                                If ddg.Text = title Then
                                    ddf.SubItems.Remove(ddg)
                                    ' Leaving the loop right after Remove keeps the modified
                                    ' collection from being enumerated further.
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
    ''' The file comes from the given profile, but the menu edited is always the one currently
    ''' shown.
    ''' </summary>
    Public Sub DeleteGroup(ByVal groupname As String, ByVal username As String)
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml") Then
                Dim objxml1 As Chilkat.Xml = New Chilkat.Xml()
                Dim group As Chilkat.Xml = New Chilkat.Xml()

                objxml1.LoadXmlFile(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                ' A null start point searches the whole document and returns only the first group
                ' with this name, in any category.
                group = objxml1.SearchForAttribute(Nothing, "group", "GroupName", groupname)
                If group IsNot Nothing Then
                    group.RemoveFromTree()
                End If
                objxml1.GetRoot2()
                objxml1.SaveXml(Application.StartupPath & "\profiles\" & username & "\MyFavorites.xml")
                For Each ddd As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    For Each ddf As DevComponents.DotNetBar.ButtonItem In ddd.SubItems
                        If ddf.Text = groupname Then
                            ddd.SubItems.Remove(ddf)
                            ' Stops after removing, because the collection being enumerated has
                            ' just changed.
                            Exit For
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Removes the category together with all its groups and favorites. Only the first category
    ''' with this name is affected.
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
                For Each ddd As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    If ddd.Text = categoryname Then
                        ' Stops after removing, because the collection being enumerated has just
                        ' changed.
                        HydraMain.btnFavorites.SubItems.Remove(ddd)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Nothing here rejects a duplicate GroupName. If the category is missing, the file is
    ''' rewritten unchanged and no menu item is added.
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
                For Each ddd As DevComponents.DotNetBar.ButtonItem In HydraMain.btnFavorites.SubItems
                    If ddd.Text = categoryname Then
                        Dim b1 As New DevComponents.DotNetBar.ButtonItem
                        b1.Text = groupname
                        b1.Image = My.Resources.star
                        b1.Tag = ""
                        ddd.SubItems.Add(b1)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The new category goes at the end of both the file and the favourites menu, so their order
    ''' stays the same. No duplicate check is made.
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
    ''' Returns False when the file is missing or loading fails. The URL must match the element
    ''' content exactly.
    ''' </summary>
    Public Function FavoriteExists(ByVal url As String) As Boolean
        Dim exists As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                exists = objxml.HasChildWithTagAndContent("URL", url)
                Return exists
            End If
        Catch ex As Exception

        End Try
        Return exists
    End Function
    ''' <summary>
    ''' If the file is missing or an error is caught, the function returns the Boolean default,
    ''' False.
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
    ''' Searches the whole file, so a group with this name in any category counts.
    ''' </summary>
    Public Function GroupExists(ByVal group As String) As Boolean
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") Then
                Dim objxml As Chilkat.Xml = New Chilkat.Xml()
                objxml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim groupstring As Chilkat.Xml = New Chilkat.Xml()
                groupstring = objxml.SearchForAttribute(Nothing, "group", "GroupName", group)
                If groupstring Is Nothing Then
                    Return False
                Else
                    Return True
                End If
            End If
        Catch ex As Exception

        End Try
    End Function
End Module
