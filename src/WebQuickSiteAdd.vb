' Lets the user add a website URL to one named preset stored in Presets.xml in the current user's
' profile folder. On load, the preset combo is filled with the name attribute of each top-level
' element in that file. Clicking add first checks that both fields are filled, then rereads the
' file to reject a URL the chosen preset already holds. It then appends an item/url entry under
' that preset, saves the file and closes.
Imports DevComponents.DotNetBar

Public Class WebQuickSiteAdd

    ''' <summary>
    ''' Pre-fills the URL box with the given address; the parameterless constructor leaves it blank.
    ''' </summary>
    Public Sub New(ByVal url As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        txUrl.Text = url
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub WebQuickSiteAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any error while reading presets is skipped, so the form still opens, possibly with an
        ' empty list.
        On Error Resume Next
        If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
            Dim n As New Chilkat.Xml
            n.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
            Dim cur As Chilkat.Xml = n.FirstChild
            Do Until cur Is Nothing
                Me.cbPresets.Items.Add(cur.GetAttrValue("name"))
                cur = cur.NextSibling
            Loop
            ' Preselecting the first preset means checkFields passes on the preset field without
            ' the user choosing one.
            Me.cbPresets.SelectedItem = Me.cbPresets.Items(0)
        End If
    End Sub

    Private Sub btnAddSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSite.Click
        If Not checkFields() Then Exit Sub

        Try
            If CheckIfExists() Then
                MessageBoxEx.Show("The site with this url is already present in chosen Preset!", "Site already added!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim PresetName As String = Me.cbPresets.Text
            Dim Url As String = Me.txUrl.Text
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                Dim g As New Chilkat.Xml
                g.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim cur As Chilkat.Xml = g.FirstChild
                Do Until cur Is Nothing
                    ' Only the first preset whose name equals the combo text receives the new
                    ' item.
                    If cur.GetAttrValue("name") = PresetName Then
                        Dim n As New Chilkat.Xml
                        n = cur.NewChild("item", "")
                        n.NewChild("url", Url)
                        cur.AddChildTree(n)
                        ' Saving happens inside the match, so an unmatched preset name leaves the
                        ' file unchanged.
                        g.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                        Exit Do
                    End If
                    cur = cur.NextSibling
                Loop
            End If

            ' Reached even when the file is absent or no preset matched; an exception skips it and
            ' leaves the form open.
            Me.Close()
        Catch
        End Try
    End Sub

    Private Function checkFields() As Boolean
        If Me.cbPresets.Text = "" Or txUrl.Text = "" Then
            MessageBoxEx.Show("Please choose desired Preset and enter URL of the website you wish to add!", "Data Missing!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Function CheckIfExists() As Boolean
        Try
            Dim PresetName As String = Me.cbPresets.Text
            Dim Url As String = Me.txUrl.Text
            Dim exists As Boolean = False
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                Dim g As New Chilkat.Xml
                g.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                Dim cur As Chilkat.Xml = g.FirstChild
                Do Until cur Is Nothing
                    If cur.GetAttrValue("name") = PresetName Then
                        Dim n As New Chilkat.Xml
                        ' A non-Nothing search result means a url element under this preset
                        ' matches the entered URL.
                        exists = cur.SearchForContent(Nothing, "url", Url) IsNot Nothing
                        Exit Do
                    End If
                    cur = cur.NextSibling
                Loop
            End If

            Return exists
        Catch
        End Try
    End Function
End Class
