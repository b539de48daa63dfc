Imports System.IO
Imports DevComponents.DotNetBar

''' <summary>
''' The tab's page events (completed, navigated, navigating, progress, download), the "Page" menu's
''' send-to/favourites/home page items, and the members the main window calls on a tab.
''' </summary>
Partial Public Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>The page a click came from (set by the main window and by navigation).</summary>
    Public OriginatingURL As String = ""
    ''' <summary>Text inputs of the page that lost focus since the last navigation.</summary>
    Public countInputs As Integer
    ''' <summary>Values typed into the page's form, each "type|name|value" (1-based).</summary>
    Public formElements As New Collection

    ''' <summary>The site's icon, or a default icon when it cannot be had.</summary>
    Public Shared Function getfavicon(ByVal url As String, ByVal domain As String) As Icon
        Return modBrowser.getfavicon(url, domain)
    End Function

    ''' <summary>Called when this tab becomes the active one: the main window shows its state.</summary>
    Public Sub FormActivated()
        Try
            HydraMain.Text = "Hydra ::: " & Me.Text
            If wb.Url IsNot Nothing Then HydraMain.txAddress.ComboBoxEx.Text = wb.Url.ToString
            HydraMain.btnBack.Enabled = wb.CanGoBack
            HydraMain.btnForward.Enabled = wb.CanGoForward
            wb_EncryptionLevelChanged(wb, EventArgs.Empty)
            HydraMain.BackHistory(wb)
            HydraMain.DetectFeeds(wb)
        Catch
        End Try
    End Sub

    Private Sub newWeb(ByVal url As String)
        HydraMain.CreateNewTab(url)
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' Frames complete on their own; the page is done when its own address completes.
        If e.Url Is Nothing OrElse Not e.Url.Equals(wb.Url) Then Exit Sub
        ' The session is rebuilt from every tab (and saved) each time a page is done.
        HydraMain.SurfingDone()
        If wb.Document Is Nothing Then Exit Sub
        Try
            Me.Text = If(wb.DocumentTitle <> "", wb.DocumentTitle, wb.Url.ToString)
            wb.Tag = wb.Tag & " " & wb.Url.ToString
            Try
                setIcon(wb.Url.ToString)
                Dim i As Integer = Array.IndexOf(HydraMain.MdiChildren, Me)
                If i >= 0 AndAlso i < HydraMain.tabStrip1.Tabs.Count Then HydraMain.tabStrip1.Tabs(i).Icon = Me.Icon
            Catch
            End Try
            If HydraMain.ActiveMdiChild Is Me Then
                HydraMain.Text = "Hydra ::: " & Me.Text
                HydraMain.txAddress.ComboBoxEx.Text = wb.Url.ToString
                HydraMain.BackHistory(wb)
                HydraMain.DetectFeeds(wb)
            End If
            ' The page's document: its clicks and the inputs whose values may be saved.
            oDoc = wb.Document
            AddHandler wb.Document.Click, AddressOf clickonwb
            formElements.Clear()
            countInputs = 0
            For Each tagName As String In New String() {"input", "textarea"}
                For Each el As HtmlElement In wb.Document.GetElementsByTagName(tagName)
                    AddHandler el.LosingFocus, AddressOf frmElemLosingFocus
                Next
            Next
            If HydraMain.fillforms AndAlso IsFormWebForm() Then LoadFormData()
            If HydraMain.autologin AndAlso HydraMain.logins.Contains(wb.Url.ToString) Then AutoLogin()
            RunBookmarklets()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replays the login recorded (logins.xml) for this page's address: each recorded field
    ''' ("name|encrypted value$", as CatchData writes them) gets its value back, then the recorded
    ''' element (clickon) is clicked.
    ''' </summary>
    Private Sub AutoLogin()
        For Each page As String In HydraMain.loginPages
            If page = wb.Url.ToString Then
                Dim xfile As New Chilkat.Xml
                xfile.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\logins.xml")
                Dim login As Chilkat.Xml = xfile.SearchForContent(Nothing, "starturl", page).GetParent
                For Each s As String In login.GetChildContent("entereddata").Split("$"c)
                    Dim field() As String = s.Split("|"c)
                    If field.Length = 2 AndAlso wb.Document.All(field(0)) IsNot Nothing Then wb.Document.All(field(0)).SetAttribute("value", Decrypt(field(1), CurUserName))
                Next
                If login.GetChildContent("clickon") <> "" Then wb.Document.All(login.GetChildContent("clickon")).InvokeMember("click")
                Exit For
            End If
        Next
    End Sub

    Private Sub wb_Navigating(ByVal sender As Object, ByVal e As WebBrowserNavigatingEventArgs) Handles wb.Navigating
        If e.Url Is Nothing OrElse My.Settings.BlockedSites Is Nothing Then Exit Sub
        ' Blocked sites are listed by host ("www.example.com") or by full address.
        If My.Settings.BlockedSites.Contains(e.Url.Host) OrElse My.Settings.BlockedSites.Contains(e.Url.ToString) Then e.Cancel = True
    End Sub

    Private Sub wb_NewWindowExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNewWindowExtendedEventArgs) Handles wb.NewWindowExtended
        ' A page's new window opens as a tab; with pop-up blocking on, one whose address contains an
        ' entry of blockedpopups.xml is held back on the info bar, unless this site is allowed for now.
        e.Cancel = True
        If HydraMain.popupblocker AndAlso Not (wb.Url IsNot Nothing AndAlso HydraMain.TempPopups.Contains(wb.Url.Host)) Then
            For Each st As String In HydraMain.PopupsFilter
                If e.Url.Contains(st) Then
                    InfoBar1.Tag = e.Url
                    InfoBar1.Visible = True
                    Exit Sub
                End If
            Next
        End If
        HydraMain.CreateNewTab(e.Url)
    End Sub

    Private Sub wb_Navigated(ByVal sender As Object, ByVal e As WebBrowserNavigatedEventArgs) Handles wb.Navigated
        Try
            If HydraMain.ActiveMdiChild Is Me AndAlso e.Url IsNot Nothing Then HydraMain.txAddress.ComboBoxEx.Text = e.Url.ToString
        Catch
        End Try
    End Sub

    Private Sub wb_ProgressChanged(ByVal sender As Object, ByVal e As WebBrowserProgressChangedEventArgs) Handles wb.ProgressChanged
        Try
            If HydraMain.ActiveMdiChild IsNot Me Then Exit Sub
            ' The status bar's progress item shows how much of the page has loaded; nothing once done.
            Dim p As Integer = 0
            If e.MaximumProgress > 0 AndAlso e.CurrentProgress > 0 Then p = CInt(Math.Min(100, e.CurrentProgress * 100 \ e.MaximumProgress))
            HydraMain.ProgressBarItem1.Text = If(p > 0 AndAlso p < 100, p & " %", "")
        Catch
        End Try
    End Sub

    Private Sub wb_FileDownload(ByVal sender As Object, ByVal e As EventArgs) Handles wb.FileDownload
        ' The address was a file, not a page: the page load it started is over.
        Try
            If HydraMain.ActiveMdiChild Is Me Then HydraMain.ProgressBarItem1.Text = ""
        Catch
        End Try
    End Sub

    Private Sub btnAddToFavoritesShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddToFavoritesShortcut.Click
        Try
            AddFavorite(wb.Url.ToString, wb.DocumentTitle)
        Catch
        End Try
    End Sub

    Private Sub btnSendToNewtab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendToNewtab.Click
        If wb.Url IsNot Nothing Then HydraMain.CreateNewTab(wb.Url.ToString)
    End Sub

    Private Sub btnSetAsHomepage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetAsHomepage.Click
        Dim dlg As frmHomeDialog = If(wb.Url Is Nothing, New frmHomeDialog, New frmHomeDialog(wb.Url.ToString))
        dlg.ShowDialog()
    End Sub

    ' A shortcut (.url file) to the page on the desktop, named after the page's title.
    Private Sub btnSendToDesktopContext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendToDesktopContext.Click
        Try
            Dim title As String = If(wb.DocumentTitle <> "", wb.DocumentTitle, wb.Url.Host)
            For Each c As Char In Path.GetInvalidFileNameChars()
                title = title.Replace(c, "_"c)
            Next
            Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            File.WriteAllText(Path.Combine(desktop, title & ".url"), "[InternetShortcut]" & vbCrLf & "URL=" & wb.Url.ToString & vbCrLf)
        Catch ex As Exception
            MessageBoxEx.Show(msgErrorSavingToDesktop1.Text & vbNewLine & msgErrorSavingToDesktop2.Text, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSendToMailrecipientAsLinkShortcut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSendToMailrecipientAsLinkShortcut.Click
        Try
            Process.Start("mailto:?subject=" & Uri.EscapeDataString(wb.DocumentTitle & "") & "&body=" & Uri.EscapeDataString(wb.Url.ToString))
        Catch ex As Exception
            MessageBoxEx.Show(msgCouldntStartDefaultMail.Text & vbNewLine & ex.Message)
        End Try
    End Sub
End Class
