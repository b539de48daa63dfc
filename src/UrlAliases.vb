Imports Chilkat
Imports System.Web
Public Class UrlAliases
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub UrlAliases_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An exception stops filling at that point. Rows already added stay, and no message is
        ' shown.
        Try
            lstUrlAlias.Items.Clear()
            lstUrlAlias.ResetHeaderHandler()
            ' If the file is missing, the list stays empty.
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml") = True Then
                Dim objXML As New Chilkat.Xml
                objXML.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml")
                Dim objFirstChild2 As Chilkat.Xml
                objFirstChild2 = objXML.FirstChild()
                Do While Not (objFirstChild2 Is Nothing)
                    Dim objSubChild2 As Chilkat.Xml
                    objSubChild2 = objFirstChild2.FirstChild()
                    Do While Not (objSubChild2 Is Nothing)

                        Dim objSubChild3 As Chilkat.Xml
                        objSubChild3 = objSubChild2.FirstChild()
                        ' Only elements three levels below the root are read as bookmarks.
                        ' Anything nested deeper or shallower is not listed, so a change to the
                        ' favorites file's structure must be matched here.
                        Do While Not (objSubChild3 Is Nothing)
                            Dim sUrl As String = objSubChild3.GetChildContent("URL")
                            Dim sTitle As String = objSubChild3.GetAttrValue("title")
                            Dim sAlias As String = objSubChild3.GetChildContent("alias")
                            ' Bookmarks without an alias are skipped. The list shows the URL, not
                            ' the title.
                            If sAlias <> "" Then
                                Dim lstItem As New ListViewItem
                                lstItem.Text = sUrl
                                lstItem.SubItems.Add(sAlias)
                                lstUrlAlias.Items.Add(lstItem)
                            End If
                            objSubChild3 = objSubChild3.NextSibling()
                        Loop

                        objSubChild2 = objSubChild2.NextSibling()
                    Loop
                    objFirstChild2 = objFirstChild2.NextSibling()
                Loop

            End If
            lstPresetAlias.Items.Clear()
            lstPresetAlias.ResetHeaderHandler()
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") = True Then
                Dim sPresetsXml As New Chilkat.Xml
                sPresetsXml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim objSubChild3 As Chilkat.Xml
                objSubChild3 = sPresetsXml.FirstChild()
                ' Presets sit one level below the root. Their name and alias are attributes,
                ' unlike bookmarks, whose URL and alias are child elements.
                Do While Not (objSubChild3 Is Nothing)
                    Dim sName As String = objSubChild3.GetAttrValue("name")
                    Dim sAlias As String = objSubChild3.GetAttrValue("alias")
                    If sAlias <> "" Then
                        Dim lstItem As New ListViewItem
                        lstItem.Text = sName
                        lstItem.SubItems.Add(sAlias)
                        lstPresetAlias.Items.Add(lstItem)
                    End If
                    objSubChild3 = objSubChild3.NextSibling()
                Loop


            End If



        Catch ex As Exception

        End Try
    End Sub
End Class
