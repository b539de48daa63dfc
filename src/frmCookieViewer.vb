''' <summary>Lists the cookies the active tab's page has (name and value).</summary>
Public Class frmCookieViewer

    ''' <summary>
    ''' The list is cleared and rebuilt on Load and on every Activated, so it follows whichever tab
    ''' is active when the window regains focus, without rows piling up.
    ''' </summary>
    Private Sub frmCookieViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.Activated
        lvCookies.Items.Clear()
        Dim b As exBrowser = ActiveBrowser()
        If b Is Nothing OrElse b.Url Is Nothing Then
            lblSite.Text = "No page is open."
            Exit Sub
        End If
        lblSite.Text = b.Url.Host
        If b.Document Is Nothing OrElse b.Document.Cookie Is Nothing Then Exit Sub
        ' The cookie string holds "name=value" pairs split by ";". For example, "a=1; b=x=y" gives
        ' the rows (a, 1) and (b, x=y), because only the first "=" splits a pair.
        For Each pair As String In b.Document.Cookie.Split(";"c)
            If pair.Trim() = "" Then Continue For
            Dim i As Integer = pair.IndexOf("="c)
            ' A pair without "=" is listed as a name with an empty value.
            If i < 0 Then
                lvCookies.Items.Add(New ListViewItem(New String() {pair.Trim(), ""}))
            Else
                lvCookies.Items.Add(New ListViewItem(New String() {pair.Substring(0, i).Trim(), pair.Substring(i + 1)}))
            End If
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
