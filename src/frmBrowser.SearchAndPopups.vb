' Toolbar handlers for the browser form. Each search handler takes the text selected in wb or
' prompts for a term, URL-escapes it, and opens three or four search-site tabs in a fixed order
' through HydraMain.CreateNewTab. The popup buttons record the current page: its URL and host go
' into HydraMain.TempPopups, and its full URL is added to or removed from
' My.Settings.BlockedSites. RunBG navigates wb to whatever argument a background work request
' carries.
Imports DevComponents.DotNetBar
Imports mshtml
Imports Xceed.FileSystem
Imports Xceed.Ftp
Imports Xceed.Ftp.FtpCommand
Partial Public Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub btnImageSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImageSearch.Click
        ' Any exception is swallowed, so if one CreateNewTab call fails, the tabs already opened
        ' stay and the rest are skipped.
        Try
            Dim SearchTerm As String = HydraMain.GetSelectedText(wb)
            ' InputBox returns an empty string when cancelled, so the handler returns without
            ' opening any tabs.
            If SearchTerm = "" Then SearchTerm = InputBox(msgPleaseEnterSearchTerm.Text, "Hydra Browser")
            ' A blank entry also stops here, but whitespace-only text is not equal to "" and goes
            ' on to the searches.
            If SearchTerm = "" Then Exit Sub
            ' Escaping keeps the term from breaking the query string: "cats & dogs" becomes
            ' "cats%20%26%20dogs".
            SearchTerm = Uri.EscapeDataString(SearchTerm)
            HydraMain.CreateNewTab("http://images.google.com/images?hl=en&q=" & SearchTerm & "&um=1&ie=UTF-8&sa=N&tab=wi")
            HydraMain.CreateNewTab("http://images.search.yahoo.com/search/images;_ylt=A9iby4SZVxNH5SIAqU.LuLkF?ei=UTF-8&fr=&fr2=sfp&p=" & SearchTerm)
            HydraMain.CreateNewTab("http://www.ask.com/pictures?q=" & SearchTerm & "&qsrc=2072&o=0&l=dir")
            HydraMain.CreateNewTab("http://www.altavista.com/image/results?itag=ody&q=" & SearchTerm & "&kgs=1&kls=0")
            ' Lets the form process pending messages after the burst of new tabs.
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnVideoSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVideoSearch.Click
        Try
            Dim SearchTerm As String = HydraMain.GetSelectedText(wb)
            If SearchTerm = "" Then SearchTerm = InputBox(msgPleaseEnterSearchTerm.Text, "Hydra Browser")
            If SearchTerm = "" Then Exit Sub
            SearchTerm = Uri.EscapeDataString(SearchTerm)
            HydraMain.CreateNewTab("http://video.google.com/videosearch?hl=en&q=" & SearchTerm & "&um=1&ie=UTF-8&sa=N&tab=iv")
            HydraMain.CreateNewTab("http://video.search.yahoo.com/video;_ylt=A0geu_LgQxNHWsQAbh2l87UF?ei=UTF-8&fr2=tab-web&fr=&p=" & SearchTerm)
            HydraMain.CreateNewTab("http://www.ask.com/video?q=" & SearchTerm & "&qsrc=179&o=0&l=dir")
            HydraMain.CreateNewTab("http://www.altavista.com/video/results?itag=ody&q=" & SearchTerm & "&mvf=mpeg&mvf=avi&mvf=qt&mvf=msmedia&mvf=realmedia&mvf=flash&mvf=other&mvd=all")
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSpecialSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecialSearch.Click
        Try
            Dim SearchTerm As String = HydraMain.GetSelectedText(wb)
            If SearchTerm = "" Then SearchTerm = InputBox(msgPleaseEnterSearchTerm.Text, "Hydra Browser")
            If SearchTerm = "" Then Exit Sub
            SearchTerm = Uri.EscapeDataString(SearchTerm)
            ' Here the escaped term is a path segment rather than a query value, so spaces reach
            ' the site as %20.
            HydraMain.CreateNewTab("http://en.wikipedia.org/wiki/" & SearchTerm)
            HydraMain.CreateNewTab("http://www.answers.com/" & SearchTerm)
            HydraMain.CreateNewTab("http://encarta.msn.com/encnet/refpages/search.aspx?q=" & SearchTerm)
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTemporarilyAllowPopups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemporarilyAllowPopups.Click
        ' Stores the full URL together with its host, and reads wb.Url with no check for Nothing,
        ' so a page must be loaded first.
        HydraMain.TempPopups.Add(wb.Url.ToString, wb.Url.Host)
    End Sub

    Private Sub ButtonItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem50.Click
        ' Entries are full URL strings, so another page on the same site gets its own entry.
        My.Settings.BlockedSites.Add(wb.Url.ToString)
    End Sub

    Private Sub btnAllowPopupsForThisSiteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllowPopupsForThisSiteShortcut.Click
        ' Matching is exact on the full URL string, so only an entry added for this very address
        ' is removed.
        If My.Settings.BlockedSites.Contains(wb.Url.ToString) Then
            My.Settings.BlockedSites.Remove(wb.Url.ToString)
        End If
    End Sub

    Private Sub RunBG(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' The work argument is turned into a string with ToString and passed to Navigate2.
        wb.Navigate2(e.Argument.ToString)
    End Sub

    Private Sub wb_NavigateError(ByVal sender As Object, ByVal e As Hydra.exBrowser.WebBrowserNavigateErrorEventArgs) Handles wb.NavigateError

    End Sub


End Class
