Imports System.Net
Imports Chilkat
Imports System.IO
Imports DevComponents.DotNetBar
Imports Hydra.mshtml
Imports System.Security.Cryptography.X509Certificates
Imports RssToolkit.Rss
Imports System.Xml
Imports TidyNet
Imports Hydra.HelperClass
Imports System.Security.AccessControl


Partial Public Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Web Browser Control Events"

    Friend WithEvents btnSpecialSearch As DevComponents.DotNetBar.ButtonItem

#End Region


    Friend WithEvents bg1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' These labels are used as message text. msgSaveEnteredData.Text is the question asked before
    ''' saving form entries in wb_NavigatingExtended.
    ''' </summary>
    Friend WithEvents msgSaveEnteredData As System.Windows.Forms.Label
    Friend WithEvents msgEnterUserName As System.Windows.Forms.Label
    Friend WithEvents msgEnterPassword As System.Windows.Forms.Label
    Friend WithEvents msgBlockedPopup1 As System.Windows.Forms.Label
    Friend WithEvents msgHydraBlocked As System.Windows.Forms.Label
    Friend WithEvents msgPopupClickForMoreOptions As System.Windows.Forms.Label
    Friend WithEvents msgAllowNewPopup As System.Windows.Forms.Label
    Friend WithEvents msgLoading As System.Windows.Forms.Label
    Friend WithEvents msgNoBlockedPopups As System.Windows.Forms.Label
    Friend WithEvents msgErrorSavingToDesktop1 As System.Windows.Forms.Label
    Friend WithEvents msgErrorSavingToDesktop2 As System.Windows.Forms.Label
    Friend WithEvents msgCouldntStartDefaultMail As System.Windows.Forms.Label
    Friend WithEvents msgPleaseEnterSearchTerm As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents so that its MouseDown reaches WebBrowserMouseClick_MouseDown. It is
    ''' created in frmBrowser_Load.
    ''' </summary>
    Private WithEvents WebBrowserMouseClick As WebBrowserMouseClick
    Private Function odoc_oncontextmenu() As Boolean
        Return False
    End Function


#Region "frmBrowser_FormClosing"
    ''' <summary>
    ''' Adds this tab's address to HydraMain.LastActiveTab, then drops the document reference and
    ''' disposes the browser. A tab with no address leaves at once, so nothing is recorded for it
    ''' and its browser is not disposed here.
    ''' </summary>
    Private Sub frmBrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If wb.Url Is Nothing Then Exit Sub
            HydraMain.LastActiveTab.Add(wb.Url.ToString)
            'unassign the variables to prevent memory leaks
            oDoc = Nothing
            ' Disposing wb also raises its Disposed event, which removes the WebBrowserMouseClick
            ' message filter added in frmBrowser_Load.
            wb.Dispose()

        Catch
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Holds only the last controller made. Each WebBrowserControler for wb shares one flag value
    ''' per browser, so the earlier controllers' changes stay in effect.
    ''' </summary>
    Dim webController As WebBrowserControler

#Region "frmBrowser_Load"
    ''' <summary>
    ''' Each option below makes a new controller for wb, but they all read and write the same
    ''' per-browser flags, so the changes add up. For example, starting from DLIMAGES Or VIDEOS Or
    ''' BGSOUNDS (&amp;H70), BG_Images clears &amp;H10 to give &amp;H60, and DisableScripts then
    ''' sets &amp;H80 to give &amp;HE0. Any exception ends the remaining settings silently.
    ''' </summary>
    Private Sub frmBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Page script can reach this form's public members through window.external.
        wb.ObjectForScripting = Me
        wb.IsWebBrowserContextMenuEnabled = False
        WebBrowserMouseClick = New WebBrowserMouseClick(wb)
        Try
            If HydraMain.BG_Images = True Then
                webController = New WebBrowserControler(wb)
                ' The sense is inverted: BG_Images being True clears the image flag, so pages load
                ' without images. BG_Sounds and BG_Videos below work the same way.
                webController.DlControl = webController.DlControl And Not DLCTL.DLIMAGES
            End If
            If HydraMain.BG_Sounds = True Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl And Not DLCTL.BGSOUNDS
            End If
            If HydraMain.BG_Videos = True Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl And Not DLCTL.VIDEOS
            End If
            ' --- Block  ActiveX ---
            If HydraMain.DisableActiveX <> 0 Then
                webController = New WebBrowserControler(wb)
                ' Both ActiveX bits are set together: controls are neither downloaded nor run.
                webController.DlControl = webController.DlControl Or DLCTL.NO_DLACTIVEXCTLS Or DLCTL.NO_RUNACTIVEXCTLS
            End If

            ' --- Block  Behaviors ---
            If HydraMain.DisableBehaviors <> 0 Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl Or DLCTL.NO_BEHAVIORS
            End If

            ' --- Block  Client pull ---
            If HydraMain.DisableClientPull <> 0 Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl Or DLCTL.NO_CLIENTPULL
            End If

            ' --- Block  Frames ---
            If HydraMain.DisableFrames <> 0 Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl Or DLCTL.NO_FRAMEDOWNLOAD
            End If

            ' --- Block  Java ---
            If HydraMain.DisableJava <> 0 Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl Or DLCTL.NO_JAVA
            End If

            ' --- Block  scripts ---
            If HydraMain.DisableScripts <> 0 Then
                webController = New WebBrowserControler(wb)
                webController.DlControl = webController.DlControl Or DLCTL.NO_SCRIPTS
            End If
            Exit Sub

        Catch ex As Exception
        End Try
    End Sub
#End Region


#Region "CLICK EVENTS ON HTML DOCUMENT"


    ''' <summary>
    ''' The document raising this becomes oDoc. Because oDoc is WithEvents, its Click,
    ''' ContextMenuShowing and MouseDown handlers move to that document with the assignment.
    ''' </summary>
    Private Sub clickonwb(ByVal sender As Object, ByVal e As HtmlElementEventArgs)

        oDoc = CType(sender, HtmlDocument)

    End Sub

    ''' <summary>
    ''' The side buttons come from the message filter, since the page engine's windows hide them
    ''' from wb's own MouseDown. XButton1 goes back and XButton2 goes forward, each only when the
    ''' history allows it.
    ''' </summary>
    Private Sub WebBrowserMouseClick_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WebBrowserMouseClick.MouseDown
        Try
            If e.Button = MouseButtons.XButton1 Then
                If wb.CanGoBack Then
                    wb.GoBack()
                End If
            End If

            If e.Button = MouseButtons.XButton2 Then
                If wb.CanGoForward Then
                    wb.GoForward()
                End If
            End If
            Exit Sub
        Catch ex As Exception

        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Opens the favourites dialog for the shown page, using its document title and address with
    ''' "Uncategorized" and "Default". It needs a loaded wb.Document.
    ''' </summary>
    Public Sub AddFavorite(ByVal strURL As String, ByVal strTitle As String)
        Dim favoritesDialog As New FavoritesManager("Uncategorized", "Default", wb.Document.Title, wb.Document.Url.ToString)
        favoritesDialog.ShowDialog()

    End Sub


    Public Sub OrganizeFavorites()
        ' exBrowser opens the user's Favorites folder, or does nothing when the system has none.
        wb.ShowOrganizeFavorites()
    End Sub

    Public Sub ShowCalc()
        System.Diagnostics.Process.Start("Calc.exe")
    End Sub


    ''' <summary>
    ''' Whichever tab raises this sets the main window's Back button from its own history.
    ''' </summary>
    Private Sub wb_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoBackChanged
        HydraMain.btnBack.Enabled = wb.CanGoBack
    End Sub


    Private Sub wb_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoForwardChanged
        HydraMain.btnForward.Enabled = wb.CanGoForward
    End Sub

    Public Sub setIcon(ByVal url As String)
        Dim domain As String = wb.Document.Domain

        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & domain & ".ico") = True Then
            Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & domain & ".ico")
        Else
            Me.Icon = getfavicon(wb.Url.ToString(), wb.Document.Domain)
        End If
    End Sub

    ''' <summary>
    ''' Finds the Form entry in WebForms.xml whose url attribute is the current address. For each
    ''' ITEM child, it writes the stored contents into the page element with the stored name. With
    ''' On Error Resume Next, a failing step, such as a name that the page lacks, is skipped and the
    ''' loop goes on.
    ''' </summary>
    Public Sub LoadFormData()
        On Error Resume Next
        Dim fv As Xml
        Dim tmpFormDoc As Xml
        If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml") = True Then
            tmpFormDoc = New Xml
            tmpFormDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
            fv = New Xml
            fv = tmpFormDoc.SearchForAttribute(Nothing, "Form", "url", wb.Url.ToString)
            If Not fv Is Nothing Then
                Dim v As New Xml
                v = fv.FirstChild
                While Not v Is Nothing
                    Dim sName As String
                    Dim sType As String
                    Dim sValue As String
                    sType = v.GetChildContent("type")
                    sName = v.GetChildContent("name")
                    sValue = v.GetChildContent("contents")
                    If Not (sValue) Is Nothing Then
                        ' Document.All with a string picks the element whose name or id matches.
                        wb.Document.All(sName).SetAttribute("value", sValue)
                    End If
                    v = v.NextSibling
                End While
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when WebForms.xml exists and holds a Form entry for the current address.
    ''' Without the file the function returns its default, False. Errors are skipped by On Error
    ''' Resume Next.
    ''' </summary>
    Public Function IsFormWebForm() As Boolean
        On Error Resume Next
        If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml") = True Then
            Dim tmpFormDoc As New Xml
            tmpFormDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
            Dim fv As New Xml
            fv = tmpFormDoc.SearchForAttribute(Nothing, "Form", "url", wb.Url.ToString)
            If Not fv Is Nothing Then
                IsFormWebForm = True
            Else
                IsFormWebForm = False
            End If
            fv.Dispose()
            tmpFormDoc.Dispose()
        End If
    End Function

    ''' <summary>
    ''' bookmarklets.xml is read as root, then groups, then entries. An entry runs when its autorun
    ''' value is anything but "0", including missing or empty, and its urls list holds the page's
    ''' domain or "*". The script is passed to Navigate2, so a javascript: script runs inside the
    ''' current page. Any error ends the scan silently.
    ''' </summary>
    Public Sub RunBookmarklets()
        Try
            If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml") = True Then

                Dim bml As New Xml
                bml.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml")
                Dim grp As New Xml
                grp = bml.FirstChild
                Do Until grp Is Nothing
                    Dim v As New Xml
                    v = grp.FirstChild
                    Do Until v Is Nothing
                        If v.GetChildContent("autorun") <> "0" Then
                            Dim urls As New Xml
                            urls = v.GetChildWithTag("urls")
                            If urls.HasChildWithContent(wb.Document.Domain) Or urls.HasChildWithContent("*") Then
                                Dim script As String
                                script = v.GetChildContent("script")
                                wb.Navigate2(script)
                            End If
                            urls.Dispose()
                        End If
                        v = v.NextSibling
                    Loop
                    If Not v Is Nothing Then
                        v.Dispose()
                    End If
                    grp = grp.NextSibling
                Loop
                bml.Dispose()
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Records a field that lost focus as "type|name|value", for example "text|q|cats", but only
    ''' when its value is not empty. saveformData later splits these entries on "|".
    ''' </summary>
    Private Sub frmElemLosingFocus(ByVal sender As Object, ByVal e As HtmlElementEventArgs)
        Try
            Dim el As HtmlElement = DirectCast(sender, HtmlElement)
            Dim fieldType As String = ""

            fieldType = el.GetAttribute("type")

            If fieldType = "text" Then
                ' A text field is counted even when its value is empty. wb_NavigatingExtended asks
                ' to save only when this count is above zero.
                countInputs = countInputs + 1
            End If
            Dim fieldValue As String = ""
            fieldValue = el.GetAttribute("value")
            Dim fieldName As String = ""
            fieldName = el.GetAttribute("name")
            If fieldValue <> "" Then
                formElements.Add(fieldType & "|" & fieldName & "|" & fieldValue)
            End If
            el = Nothing
            fieldType = Nothing
            fieldValue = Nothing
            fieldName = Nothing
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Assigned in clickonwb. The WithEvents declaration wires the three handlers below to
    ''' whichever document is assigned.
    ''' </summary>
    Public WithEvents oDoc As HtmlDocument
    ''' <summary>
    ''' A click while the browser is still uninitialized closes the tab.
    ''' </summary>
    Private Sub oDoc_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.Click
        If wb.ReadyState = WebBrowserReadyState.Uninitialized Then
            Me.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The page's active element at the last mouse-down. wb_NavigatingExtended reads it to
    ''' recognise set-home-page links.
    ''' </summary>
    Dim oElement As HtmlElement
    ''' <summary>
    ''' Cancels the page's context menu and stops the event bubbling. Together with
    ''' IsWebBrowserContextMenuEnabled = False, no menu is shown.
    ''' </summary>
    Private Sub oDoc_ContextMenuShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.ContextMenuShowing
        e.ReturnValue = False
        e.BubbleEvent = False

    End Sub

    Private Sub oDoc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs) Handles oDoc.MouseDown
        Try
            oElement = oDoc.ActiveElement
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Updates the main window's security button from the active tab, which need not be this one.
    ''' Bit40, Bit56, Bit128 and Fortezza show the locked image. Insecure, Mixed, Unknown and any
    ''' other value show the open image. The tooltip is the level's name, for example "Bit128".
    ''' </summary>
    Private Sub wb_EncryptionLevelChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.EncryptionLevelChanged
        Try
            If TypeOf HydraMain.ActiveMdiChild Is frmBrowser Then
                Dim CurrentChild As frmBrowser = DirectCast(HydraMain.ActiveMdiChild, frmBrowser)
                If Not CurrentChild Is Nothing Then

                    Dim b As ButtonItem = HydraMain.bsiSecurity

                    Select Case CurrentChild.wb.EncryptionLevel
                        Case WebBrowserEncryptionLevel.Bit128
                            b.Image = My.Resources.locked10
                        Case WebBrowserEncryptionLevel.Bit40
                            b.Image = My.Resources.locked10
                        Case WebBrowserEncryptionLevel.Bit56
                            b.Image = My.Resources.locked10
                        Case WebBrowserEncryptionLevel.Fortezza
                            b.Image = My.Resources.locked10
                        Case WebBrowserEncryptionLevel.Insecure
                            b.Image = My.Resources.opened10
                        Case WebBrowserEncryptionLevel.Mixed
                            b.Image = My.Resources.opened10
                        Case WebBrowserEncryptionLevel.Unknown
                            b.Image = My.Resources.opened10
                        Case Else
                            b.Image = My.Resources.opened10

                    End Select

                    b.Tooltip = CurrentChild.wb.EncryptionLevel.ToString
                    b = Nothing
                End If
            End If
        Catch
        End Try
    End Sub
#Region "Web Browser Control Events"
    ''' <summary>
    ''' Steps run in this order: the home-page link check, then (unless SpeedBrowsing is on) the
    ''' offer to save form data, the ad filter, the phishing check and the download manager, then
    ''' the favicon. A step that cancels the navigation returns at once, skipping the later steps.
    ''' </summary>
    Private Sub wb_NavigatingExtended(ByVal sender As Object, ByVal e As exBrowser.WebBrowserNavigatingExtendedEventArgs) Handles wb.NavigatingExtended

        Try

            Dim URL As String
            URL = e.Url.ToString

            ' A javascript: address has an empty Host.
            Dim ss As New System.Uri(URL)
            Dim host As String = ss.Host
            If URL.StartsWith("javascript") = True Then
                ' This needs oElement from oDoc_MouseDown. If no mouse-down has happened, the
                ' exception lands in the Catch below, and the navigation proceeds with the later
                ' steps skipped.
                If oElement.OuterHtml.Contains("this.setHomePage") Then
                    Dim homeDialog As New frmHomeDialog(wb.Document.Domain.ToString)
                    Call homeDialog.ShowDialog()
                    OriginatingURL = ""
                    Exit Sub
                End If
            End If
            OriginatingURL = ""
            If HydraMain.SpeedBrowsing = False Then
                If HydraMain.SaveFormsAuto = True Then
                    ' Asks only when more than one entry was recorded and at least one text field
                    ' was counted; the default answer is No. Yes saves the entries and clears
                    ' them. No keeps them, so they are offered again on the next navigation.
                    If formElements.Count > 1 And countInputs > 0 Then
                        Dim ans As String = ""
                        If DevComponents.DotNetBar.MessageBoxEx.Show(msgSaveEnteredData.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            saveformData()
                            formElements.Clear()
                            countInputs = 0
                        End If
                    End If
                End If

                If HydraMain.adblocker = True Then
                    Dim i As Integer
                    Dim st As String
                    ' adsFilter is read from 1 to Count, as a 1-based collection.
                    For i = 1 To HydraMain.adsFilter.Count
                        st = HydraMain.adsFilter.Item(i).ToString
                        If URL.Contains(st) Then
                            e.Cancel = True
                            st = Nothing
                            Exit Sub
                        End If
                    Next
                End If

                If HydraMain.phishingfilter = True Then
                    ' When the address is judged phishing, PhishFilter is shown. OK lets the
                    ' navigation go on, except that with the download manager on a .zip or .exe
                    ' address goes to the Download window. Any other result cancels the navigation
                    ' and sends the active tab to an explanation page.
                    If CheckForPhishing(URL) = True Then
                        Call PhishFilter.ShowDialog()
                        If PhishFilter.DialogResult = DialogResult.OK Then
                            If HydraMain.UseDownloadManager = True Then '//Check for File Downloads
                                ' Matches ".zip" or ".exe" anywhere in the address, query string
                                ' included.
                                If URL.Contains(".zip") Or URL.Contains(".exe") Then
                                    e.Cancel = True
                                    Clipboard.SetText(e.Url.ToString)
                                    Dim obrowser = New Download
                                    obrowser.Show()
                                    Exit Sub
                                End If
                            End If

                        Else
                            e.Cancel = True
                            Dim activeBrowser As frmBrowser = DirectCast(HydraMain.ActiveMdiChild, frmBrowser)
                            If Not activeBrowser Is Nothing Then
                                Call activeBrowser.wb.Navigate2("http://www.phishtank.com/what_is_phishing.php")
                            End If
                            Exit Sub
                        End If
                    End If
                End If

                If HydraMain.UseDownloadManager = True Then
                    ' When CheckLinkHeaders says the link is a download, the navigation is
                    ' cancelled. A running downloader gets the address directly. Otherwise the
                    ' address goes to the clipboard and the Download window opens.
                    If CheckLinkHeaders(e.Url.ToString) = True Then
                        e.Cancel = True
                        If HydraMain.DownloaderRunning = True Then
                            Dim d = New winAdd_HttpDownload(e.Url.ToString)
                            d.ShowDialog()
                        Else
                            Clipboard.SetText(e.Url.ToString)
                            Dim obrowser = New Download
                            obrowser.Show()
                        End If
                    End If
                End If
            End If
            ' Every navigation that reaches this point resets the text-field count, but
            ' formElements keeps its entries.
            countInputs = 0

            Dim iconFileName As String = host & ".ico"
            Dim ico As String = Application.StartupPath & "\profiles\" & CurUserName & "\favicons\" & iconFileName
            If My.Computer.FileSystem.FileExists(ico) = True Then
                Dim Myimage As Bitmap = New Bitmap(ico)
                Dim IconHandle As IntPtr = Myimage.GetHicon
                Dim Myicon As Icon = System.Drawing.Icon.FromHandle(IconHandle)
                Me.Icon = Myicon
                IconHandle = Nothing
                Myimage.Dispose()
                Myicon.Dispose()
            End If

            URL = Nothing
            ss = Nothing
            iconFileName = Nothing
            ico = Nothing
        Catch ex As Exception
            ' Only an exception with exactly this message is handled, by sending the address to
            ' the same download path as above. Any other exception ends the handler and the
            ' navigation goes ahead.
            If ex.Message = "Unable to cast object of type 'System.Net.FtpWebRequest' to type 'System.Net.HttpWebRequest'." Then
                If HydraMain.DownloaderRunning = True Then
                    Dim d = New winAdd_HttpDownload(e.Url.ToString)
                    d.ShowDialog()
                Else
                    Clipboard.SetText(e.Url.ToString)
                    Dim obrowser = New Download
                    obrowser.Show()
                End If
            End If
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Saves only when WebForms.xml already exists and has no Form entry for the current address.
    ''' It appends a Form with url and name (the page title) and one ITEM per recorded field, then
    ''' writes the file. An existing entry for the address is left as it is, and any error is
    ''' swallowed.
    ''' </summary>
    Public Sub saveformData()
        Try
            If (File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")) Then
                Dim xDoc As Xml
                Dim xText As Xml
                Dim tmpFormDoc As Xml
                tmpFormDoc = New Xml
                tmpFormDoc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
                xText = tmpFormDoc.SearchForAttribute(Nothing, "Form", "url", wb.Url.ToString)
                If xText Is Nothing Then
                    xDoc = New Xml
                    xDoc.Tag = "Form"
                    xDoc.AddAttribute("url", wb.Url.ToString)
                    xDoc.AddAttribute("name", wb.Document.Title)
                    Dim i As Integer
                    ' formElements is read from 1. Each entry splits into type, name and contents.
                    ' For example, "text|q|cats" becomes an ITEM with type text, name q and
                    ' contents cats.
                    For i = 1 To formElements.Count
                        Dim xDetail As New Xml
                        xDetail.Tag = "ITEM"
                        Dim item As String() = formElements.Item(i).ToString.Split("|"c)
                        xDetail.NewChild("type", item(0))
                        xDetail.NewChild("name", item(1))
                        xDetail.NewChild("contents", item(2))
                        xDoc.AddChildTree(xDetail)
                    Next
                    tmpFormDoc.AddChildTree(xDoc)
                    tmpFormDoc.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\WebForms.xml")
                End If
            End If
        Catch
        End Try
    End Sub

End Class
