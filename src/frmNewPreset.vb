''' <summary>
''' Dialog that saves a named preset to the current user's Presets.xml and adds it to the main
''' window's preset menu.
''' </summary>
Public Class frmNewPreset

    Private Sub frmNewPreset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txName.Text = ""
        txAlias.Text = ""
        txDescription.Text = ""
    End Sub

    ' A closed dialog is disposed, with the links to the message boxes it owned: left to the finalizer at
    ' exit, those boxes lay it out again after its fonts are gone.
    Private Sub frmNewPreset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Try

            ' Name and description are required; the alias may be left empty.
            If txName.Text <> "" And txDescription.Text <> "" Then
                ' When set, the preset also records the address of each open browser window.
                If HydraMain.NewPreset = True Then
                    'save to presets xml file
                    If Not AddPreset() Then Exit Sub
                    Dim name As String = txName.Text
                    'save all the opened siteframe on mainform and their url using the name
                    For Each child As Form In HydraMain.MdiChildren
                        If TypeOf child Is frmBrowser Then
                            Dim frame As frmBrowser = CType(child, frmBrowser)
                            Dim url As String = frame.wb.Url.ToString
                            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then

                                ' The file is reloaded and saved once per browser window, so each
                                ' window adds one item holding its url.
                                Dim xml As New Chilkat.Xml
                                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                                Dim cxml As Chilkat.Xml = xml.FirstChild
                                Do Until cxml Is Nothing
                                    ' Only top-level presets are checked, and the first one with
                                    ' this name gets the item.
                                    If cxml.GetAttrValue("name") = name Then
                                        Dim child1 As New Chilkat.Xml
                                        child1 = cxml.NewChild("item", "")
                                        child1.NewChild("url", url)
                                        cxml.AddChildTree(child1)
                                        xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                                        Exit Do
                                    End If
                                    cxml = cxml.NextSibling
                                Loop
                            End If
                        End If
                    Next
                Else
                    If Not AddPreset() Then Exit Sub
                End If

                'the menu item was added in hydra main by AddPreset: close this form
                ' Cleared so the next preset does not record window addresses unless asked again.
                HydraMain.NewPreset = False
                Me.Close()
            Else
                DevComponents.DotNetBar.MessageBoxEx.Show("Please fill in name and description prior to saving new preset. Thank you!", "Fill required data!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' False when the user keeps an existing preset of this name: nothing is added then and the
    ''' dialog stays open.
    ''' </summary>
    Private Function AddPreset() As Boolean
        AddPreset = True
        Try
            ' Any existing preset with this name is removed first, after the user confirms.
            If Not DelPreset(txName.Text) Then Return False
            Dim xml As Chilkat.Xml
            Dim cxml As Chilkat.Xml
            ' Without the file nothing is saved and no menu item is added here.
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                xml = New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                cxml = xml.NewChild("preset", "")
                cxml.AddAttribute("name", txName.Text)
                cxml.AddAttribute("description", txDescription.Text)
                cxml.AddAttribute("alias", txAlias.Text)
                ' New presets are never marked as default.
                cxml.AddAttribute("default", "0")
                Dim presetButton As New DevComponents.DotNetBar.ButtonItem
                presetButton.Text = txName.Text
                ' A name saved before in this session has its key and its menu entry already.
                If Not HydraMain.colCategories.Contains(txName.Text) Then
                    HydraMain.colCategories.Add(Me, txName.Text, Nothing, Nothing)
                    HydraMain.btnPresets.SubItems.Add(presetButton)
                End If
                xml.AddChildTree(cxml)
                xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

            Else
            End If


        Catch ex As Exception
        End Try
    End Function
    Private Function DelPreset(ByVal name As String) As Boolean
        DelPreset = True
        Try
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                'delete 

                Dim xml As New Chilkat.Xml
                xml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim cxml As Chilkat.Xml = xml.SearchForAttribute(Nothing, "preset", "name", name)
                If cxml IsNot Nothing Then
                    ' Answering No exits before saving, so the file is left unchanged.
                    If DevComponents.DotNetBar.MessageBoxEx.Show("Are you sure you want to delete " & name & " Preset?", "Delete Preset?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        cxml.RemoveFromTree()
                    Else
                        Return False
                    End If

                End If
                ' Points xml back at the root so the whole document is saved.
                xml.GetRoot2()
                xml.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
            End If
        Catch
        End Try
    End Function
End Class
