' Fills two list views with the aliases saved in the current user's profile folder: URL aliases
' from MyFavorites.xml and preset aliases from Presets.xml. Entries with an empty alias are left
' out. Any exception while loading is caught and ignored, so a list can end up only partly filled.
Imports Chilkat
Imports System.Web
Public Class UrlAliases
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Both lists are cleared before filling, so each holds only what the files yield on this load.
    ''' </summary>
    Private Sub UrlAliases_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lstUrlAlias.Items.Clear()
            lstUrlAlias.ResetHeaderHandler()
            ' The path is the startup folder, then profiles, then CurUserName. If the file is
            ' missing, the URL list stays empty.
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") = True Then
                Dim objXML As New Chilkat.Xml
                objXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim category As Chilkat.Xml
                category = objXML.FirstChild()
                Do While Not (category Is Nothing)
                    Dim group As Chilkat.Xml
                    group = category.FirstChild()
                    ' Favorites are nested three levels deep (category, group, favorite), and each
                    ' level is walked through its siblings until NextSibling returns Nothing.
                    Do While Not (group Is Nothing)

                        Dim favorite As Chilkat.Xml
                        favorite = group.FirstChild()
                        Do While Not (favorite Is Nothing)
                            ' The URL and the alias are read from child elements of the favorite.
                            Dim sUrl As String = favorite.GetChildContent("URL")
                            Dim sTitle As String = favorite.GetAttrValue("title")
                            Dim sAlias As String = favorite.GetChildContent("alias")
                            ' A favorite with a URL but an empty alias adds no row. Otherwise the
                            ' row shows the URL, then the alias in the second column.
                            If sAlias <> "" Then
                                Dim lstItem As New ListViewItem
                                lstItem.Text = sUrl
                                lstItem.SubItems.Add(sAlias)
                                lstUrlAlias.Items.Add(lstItem)
                            End If
                            favorite = favorite.NextSibling()
                        Loop

                        group = group.NextSibling()
                    Loop
                    category = category.NextSibling()
                Loop

            End If
            lstPresetAlias.Items.Clear()
            lstPresetAlias.ResetHeaderHandler()
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") = True Then
                Dim presetsXml As New Chilkat.Xml
                presetsXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim preset As Chilkat.Xml
                preset = presetsXml.FirstChild()
                ' Presets sit one level deep, and their name and alias come from attributes rather
                ' than child elements.
                Do While Not (preset Is Nothing)
                    Dim sName As String = preset.GetAttrValue("name")
                    Dim sAlias As String = preset.GetAttrValue("alias")
                    If sAlias <> "" Then
                        Dim lstItem As New ListViewItem
                        lstItem.Text = sName
                        lstItem.SubItems.Add(sAlias)
                        lstPresetAlias.Items.Add(lstItem)
                    End If
                    preset = preset.NextSibling()
                Loop


            End If



        Catch ex As Exception

        End Try
    End Sub
End Class
