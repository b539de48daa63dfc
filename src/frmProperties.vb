''' <summary>Lists the properties of a page element (a link, an image or any element).</summary>
Public Class frmProperties
    ''' <summary>The element to show (an HtmlElement); set before the form is shown.</summary>
    Public obj As Object

    Private Sub frmProperties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim el As HtmlElement = TryCast(obj, HtmlElement)
        If el Is Nothing Then Exit Sub
        Me.Text = "Properties: <" & el.TagName & ">"
        AddRow("Tag", el.TagName)
        AddRow("Id", el.Id)
        AddRow("Name", el.Name)
        For Each attr As String In New String() {"href", "src", "alt", "title", "type", "value", "width", "height"}
            AddRow(attr, el.GetAttribute(attr))
        Next
        AddRow("Text", el.InnerText)
        AddRow("HTML", el.OuterHtml)
    End Sub

    Private Sub AddRow(ByVal name As String, ByVal value As String)
        If value Is Nothing OrElse value = "" Then Exit Sub
        lvProps.Items.Add(New ListViewItem(New String() {name, value}))
    End Sub
End Class
