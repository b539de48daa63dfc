' Handles several ribbon actions on the main form: recording what the user types into a page for a
' saved login, searching across open browser tabs, keeping search history, refreshing and pruning
' RSS feeds stored in the OLE DB database, deleting a feed channel, starting backup and
' synchronization, and opening sidebars and utility pages. Login recording collects strings in
' loginItems through CatchData, and the stop button hands that collection to newLogin before
' saving it. Search reads the per-user Providers.xml to re-point tabs that show a provider's main
' page, and history goes to the per-user Search Items.xml in encrypted form. Feed refresh runs on
' BackgroundWorker1 over rssFeeds and then ClearRSS trims each feed to its KeepItems count. Most
' sidebar handlers only build a path under StartupPath\Helpers\SideBars and pass it with a caption
' to CreateSidebar.
#Region "Imports statements"

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Xml
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports mshtml
Imports DevComponents.DotNetBar.TabStrip
Imports System.Runtime.InteropServices
Imports Chilkat
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports System.Security.Cryptography

#End Region

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region " Designer code "

#End Region

#Region " Records html data to file "
    ''' <summary>
    ''' Filled by CatchData while a login is being recorded and handed over whole to
    ''' newLogin.EnteredData when recording stops. Each entry has the form name|cipher$, where
    ''' cipher is the element's value passed through Encrypt with CurUserName as the second
    ''' argument.
    ''' </summary>
    Public loginItems As New Collection

    ''' <summary>
    ''' Event handler for an HtmlElement, so sender is that element and is used late-bound, which
    ''' needs Option Strict Off. For an input named "user" holding "bob", it adds "user|" followed
    ''' by Encrypt("bob", CurUserName) and then "$" to loginItems.
    ''' </summary>
    Private Sub CatchData(ByVal sender As Object, ByVal e As System.Windows.Forms.HtmlElementEventArgs)
        ' Any error, for example a DOM element that is not an input and so fails the CType cast,
        ' is skipped line by line instead of reaching the browser's event dispatch.
        On Error Resume Next

        Dim ele As mshtml.IHTMLElement
        Dim myEle As mshtml.IHTMLInputElement
        Dim userInput As String
        ele = sender.domelement
        ' Elements with an empty Name are ignored because the name is the only key saved with the
        ' value.
        If sender.Name <> "" Then
            myEle = CType(sender.DomElement, mshtml.IHTMLInputElement)
            userInput = Encrypt(myEle.value, CurUserName)
            Me.loginItems.Add(sender.Name & "|" & userInput & "$")
            ' Lets pending window messages run before the handler returns to the browser control.
            System.Windows.Forms.Application.DoEvents()
        End If
        myEle = Nothing
        ele = Nothing
    End Sub

#End Region

#Region " Stop Logins Recording "
    ''' <summary>
    ''' Ends a recording session by storing the captured items together with the address the active
    ''' browser window shows at the moment of stopping.
    ''' </summary>
    Private Sub btnStopRecording1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopRecording1.Click
        On Error Resume Next
        Dim activeDoc As frmBrowser


        ' If the active child is not a frmBrowser, the cast fails and Resume Next skips the
        ' assignment, so activeDoc stays Nothing and nothing is saved. The start button is still
        ' re-enabled and the stop button still disabled.
        activeDoc = Me.ActiveMdiChild
        btnStartRecording.Enabled = True
        If Not activeDoc Is Nothing Then
            newLogin.EndURL = activeDoc.wb.Url.ToString
            ' Hands over the loginItems collection object itself, because Collection is a
            ' reference type; later changes to loginItems are visible through
            ' newLogin.EnteredData.
            newLogin.EnteredData = Me.loginItems
            newLogin.SaveToDatabase()
            ' Runs only after SaveToDatabase, so it reads the login pages once the new record has
            ' been written.
            readLoginPages()
        End If
        btnStopRecording1.Enabled = False
    End Sub

#End Region
    ''' <summary>
    ''' Searches first and records history second. An empty query is still passed to PerformSearch,
    ''' but AddSearchItem ignores it.
    ''' </summary>
    Private Sub btnSuperSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuperSearch.Click
        On Error Resume Next
        Dim searchQry As String
        searchQry = txSearchBox.ComboBoxEx.Text
        PerformSearch(searchQry)
        If chkDontStoreSearchItems.Checked = False Then
            AddSearchItem(searchQry)
        End If
    End Sub

    ''' <summary>
    ''' Opens one new tab with the default provider's result for the query. It then checks every
    ''' browser tab against the providers in Providers.xml. A tab whose address, or whose document
    ''' domain, equals a provider's URL element is sent to that provider's Template, with
    ''' {SearchString} replaced by the query. For example, a template ending in "?q={SearchString}"
    ''' and the query cats gives an address ending in "?q=cats".
    ''' </summary>
    Public Sub PerformSearch(ByVal query As String)
        ' An exception in one tab skips only that tab; the tabs after it are still searched
        ' again.
        Try
            ' Whatever GetDefaultSearchProvider returns for this query and user is used as the
            ' address of the new tab.
            CreateNewTab(GetDefaultSearchProvider(query, CurUserName))

            ' Only frmBrowser children are looked at, and inside them only controls of type
            ' exBrowser. Other controls and other kinds of child forms are passed over.
            For i As Integer = 0 To Me.MdiChildren.Length - 1
                If TypeOf (Me.MdiChildren(i)) Is frmBrowser Then
                    For Each ctl As Object In Me.MdiChildren(i).Controls
                        Try
                        If TypeOf (ctl) Is exBrowser Then
                            ' Document, Domain and Navigate2 are late-bound calls on the control.
                            ' Comparing the domain as well as the full address lets a provider
                            ' whose URL element holds a bare host name match any page on that
                            ' host.
                            Dim tabDomain As String = ctl.Document.Domain
                            Dim tabUrl As String = ctl.document.url.ToString
                            Dim providerDomain As String = ""
                            Dim mainURL As String = ""
                            ' Providers.xml is loaded again for each browser control found. If the
                            ' file is missing, the tab is left as it is.
                            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Providers.xml") Then
                                Dim SearchProviders As New Chilkat.Xml
                                SearchProviders.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Providers.xml")
                                Dim Provider As Chilkat.Xml = SearchProviders.FirstChild
                                ' Providers are tried in file order and the first one that matches
                                ' wins. Exit While stops the loop, so one tab is never sent to two
                                ' providers.
                                While Not Provider Is Nothing
                                    providerDomain = Provider.GetChildContent("Domain")
                                    mainURL = Provider.GetChildContent("URL")
                                    If tabUrl = mainURL Then
                                        Dim searchUrl As String
                                        Dim template As String = Provider.GetChildContent("Template")
                                        searchUrl = template.Replace("{SearchString}", query)
                                        ctl.Navigate2(searchUrl)
                                        Exit While
                                    ElseIf tabDomain = mainURL Then
                                        Dim searchUrl As String
                                        Dim template As String = Provider.GetChildContent("Template")
                                        searchUrl = template.Replace("{SearchString}", query)
                                        ctl.Navigate2(searchUrl)
                                        Exit While
                                    End If
                                    Provider = Provider.NextSibling
                                End While
                                ' Reached only when nothing above threw. An exception jumps to the
                                ' per-tab Catch instead.
                                SearchProviders.Dispose()
                            End If
                        End If
                        Catch tabErr As Exception
                        End Try
                    Next
                End If
            Next
        Catch z As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Adds a query to the search history unless the search box already lists it. The XML file is
    ''' appended to only when it exists, but the combo box is updated either way.
    ''' </summary>
    Private Sub AddSearchItem(ByVal item As String)
        Try
            ' The duplicate check looks at the combo box items, not at the XML file. A query
            ' therefore goes into the file only once per session for each distinct spelling.
            If item <> "" AndAlso Me.txSearchBox.Items.Contains(item) = False Then
                If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml") Then
                    Dim doc As New Chilkat.Xml
                    doc.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml")
                    ' The file stores the query encrypted with CurEncText, while the combo box keeps
                    ' it as plain text.
                    Dim nchild As Chilkat.Xml = doc.NewChild("item", Encrypt(item, CurEncText))
                    doc.AddChildTree(nchild)
                    ' Writes the whole document back to the same per-user path, replacing the
                    ' previous file.
                    doc.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Search Items.xml")
                    doc.Dispose()
                End If
                Me.txSearchBox.Items.Add(item)
            Else
            End If
        Catch
        End Try
    End Sub

#Region " Refresh RSS "
    ''' <summary>
    ''' Runs on the worker thread. rssFeeds is a 1-based Visual Basic Collection, so the loop runs
    ''' from 1 to Count, and each item's string form is the feed address passed to DownloadRSS.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        On Error Resume Next
        Dim i As Integer

        For i = 1 To Me.rssFeeds.Count
            ' Cancellation is checked only between feeds, so a DownloadRSS call that has already
            ' started finishes first. Exit For still falls through to ClearRSS, so pruning also
            ' runs after a cancel.
            If BackgroundWorker1.CancellationPending Then Exit For
            DownloadRSS(Me.rssFeeds.Item(i).ToString)
            If My.Settings.ShowRSSTooltips = True Then
                Me.notIcon.BalloonTipText = "Updating " & Me.rssFeeds.Item(i).ToString
                Me.notIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
                Me.notIcon.BalloonTipTitle = "RSS Update"
                ' Queues ShowBalloonTip on the UI thread with 100 as its timeout argument and
                ' returns without waiting for it.
                Me.BeginInvoke(New Action(Of Integer)(AddressOf Me.notIcon.ShowBalloonTip), 100)
            End If
        Next
        ' Pruning comes after all downloads so that the newly stored items count toward each
        ' feed's limit.
        Me.ClearRSS()
    End Sub

    ''' <summary>
    ''' For every row in RSSFeeds, reads that feed's items newest first by ItemID and deletes each
    ''' one past the KeepItems count. With KeepItems 3 and items 10, 9, 8, 7 and 6, the counter
    ''' reaches 4 at item 7 and 5 at item 6, so those two are deleted. A KeepItems of 0 deletes
    ''' every item of that feed.
    ''' </summary>
    Public Sub ClearRSS()
        Dim sqlCommand As New OleDbCommand
        Dim sqlCommand2 As New OleDbCommand
        Dim SQLconn As New System.Data.OleDb.OleDbConnection
        ' Placed after the declarations, so any failure from here on, including a failed Open,
        ' skips only that statement and the method carries on.
        On Error Resume Next

        SQLconn.ConnectionString = My.MySettings.Default.HydraDBConnectionString
        SQLconn.Open()
        sqlCommand2.Connection = SQLconn
        sqlCommand.Connection = SQLconn
        sqlCommand2.CommandText = "SELECT * FROM RSSFeeds"

        Dim feedReader As OleDbDataReader = sqlCommand2.ExecuteReader
        Dim keepItems As Integer
        Dim nCounter As Integer
        While feedReader.Read
            keepItems = feedReader.Item("KeepItems")
            sqlCommand.CommandText = "SELECT * From RSSItems WHERE RssFeedID = ? ORDER BY ItemID DESC"
            ' The same command is reused for every feed, so the parameters must be cleared first.
            ' OLE DB binds ? markers by position, so the parameter name itself does not matter.
            sqlCommand.Parameters.Clear()
            sqlCommand.Parameters.AddWithValue("RssFeedID", feedReader.Item("RssID"))
            Dim itemReader As OleDbDataReader = sqlCommand.ExecuteReader
            ' The counter restarts for each feed, so every feed keeps its own newest KeepItems
            ' items.
            nCounter = 0
            If itemReader.HasRows = True Then
                While itemReader.Read
                    nCounter = nCounter + 1
                    If nCounter > keepItems Then
                        ' A separate command does the delete because sqlCommand is still bound to
                        ' itemReader, which stays open until the loop ends.
                        Dim nCmd As New OleDbCommand : nCmd.Connection = SQLconn
                        Dim nitemID As Integer = itemReader.Item("ItemID")
                        nCmd.CommandText = "DELETE FROM RSSItems WHERE RSSItems.ItemID=?;"
                        nCmd.Parameters.AddWithValue("ItemID", nitemID)
                        nCmd.ExecuteNonQuery() : nCmd.Dispose()
                    End If
                End While
            End If
            ' Closing the item reader before the next feed row frees sqlCommand so it can run
            ' again.
            itemReader.Close()
        End While
        feedReader.Close()
        SQLconn.Close()
    End Sub

    ''' <summary>
    ''' Refreshes only the feed of the selected tree node, taking the feed address from the node's
    ''' ToolTipText. With no selection it does nothing, and unlike BackgroundWorker1 it does not
    ''' call ClearRSS.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        On Error Resume Next


        If Me.treeRSS.SelectedNode Is Nothing Then
        Else
            DownloadRSS(Me.treeRSS.SelectedNode.ToolTipText)
            If My.Settings.ShowRSSTooltips = True Then
                Me.notIcon.BalloonTipText = "Updating " & Me.treeRSS.SelectedNode.ToolTipText
                Me.notIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
                Me.notIcon.BalloonTipTitle = "RSS Update"
                Me.BeginInvoke(New Action(Of Integer)(AddressOf Me.notIcon.ShowBalloonTip), 100)
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
    End Sub

    ''' <summary>
    ''' Fires both when the loop finishes and when it stops after a cancel, so the stop button is
    ''' disabled in either case.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.btnStoprefreshRSS.Enabled = False
    End Sub
#End Region

    ''' <summary>
    ''' Shared by the context-menu item and the ribbon button. Only nodes that have a parent count
    ''' as channels; top-level nodes are ignored. With no node selected, the Parent access throws
    ''' and the outer Catch shows the message.
    ''' </summary>
    Private Sub btnRSSContextDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRSSContextDelete.Click, btnDeleteChannel.Click
        Dim channelToRemove As String
        Try
            ''///Code For deleting rss feeds from database
            If Not Me.treeRSS.SelectedNode.Parent Is Nothing Then
                If DevComponents.DotNetBar.MessageBoxEx.Show(Me.msgDeleteRSSChannel.Text, "Delete RSS channel?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    channelToRemove = Me.treeRSS.SelectedNode.ToolTipText
                    Dim Conn As New System.Data.OleDb.OleDbConnection
                    Try
                    With Conn
                        .ConnectionString = My.MySettings.Default.HydraDBConnectionString

                        If Not .State = ConnectionState.Closed Then
                            .Close()
                        End If
                        .Open()
                    End With

                    Dim sqlCmd As New System.Data.OleDb.OleDbCommand
                    With sqlCmd
                        .Connection = Conn
                        .CommandText = "SELECT RssID FROM RssFeeds WHERE Address = ?"
                        .Parameters.AddWithValue("Address", channelToRemove)
                        ' The channel's items are deleted by feed ID before the feed row is
                        ' deleted by address. If no feed has this address, ExecuteScalar returns
                        ' Nothing, which converts to 0, so the item delete targets feed ID 0.
                        Dim RssID As Integer = .ExecuteScalar
                        .CommandText = "DELETE FROM RSSItems WHERE RSSFeedId = ?"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("RSSFeedId", RssID)
                        .ExecuteNonQuery()

                        .CommandText = "DELETE FROM RSSFeeds WHERE Address = ?"
                        .Parameters.Clear()
                        .Parameters.AddWithValue("Address", channelToRemove)
                        .ExecuteNonQuery()
                    End With
                    ' The tree node is removed only after both deletes have succeeded. A database
                    ' error leaves the node in place, the Finally still closes the connection, and
                    ' the outer Catch shows the error.
                    Me.treeRSS.SelectedNode.Remove()
                    Finally
                    Conn.Close()
                    Conn.Dispose()
                    End Try
                End If
            Else
            End If
        Catch p As Exception
            MsgBox(p.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The progress form is shown modeless and ZipFiles runs on the UI thread, so the form closes
    ''' only once ZipFiles has returned.
    ''' </summary>
    Private Sub btnBackupMyData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupMyData.Click
        On Error Resume Next
        Dim ZipProgressForm_1 As New ZipProgessForm
        ZipProgressForm_1.Show()

        Dim Bs As New BackupSynchronize(ZipProgressForm_1)
        Bs.ZipFiles(CurUserName)
        If Not ZipProgressForm_1 Is Nothing Then
            ZipProgressForm_1.Close()
        End If
    End Sub


    Private Sub btnSynchronizeSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynchronizeSettings.Click
        ' Uses the form's default instance and blocks until the dialog is closed.
        FTPProgressForm.ShowDialog()
    End Sub

#Region " Sidebar functions "

    ''' <summary>
    ''' Each sidebar handler here follows one pattern: build the address of a local HTML page, or a
    ''' web address, then call CreateSidebar with it and the caption as its second argument. Errors
    ''' are suppressed by On Error Resume Next.
    ''' </summary>
    Private Sub btnCommoditiesMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommoditiesMarket.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Finance\Commodities\commodities.htm"
        CreateSidebar(path, "Commodities")
    End Sub

    Private Sub btnLiveForexQuotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiveForexQuotes.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Finance\Live Forex\liveforex.htm"
        CreateSidebar(path, "Forex Live")
    End Sub

    Private Sub btnYahooFinance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooFinance.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Finance\YahooFinance\yahoofinance.htm"
        CreateSidebar(path, "Yahoo! Finance")
    End Sub

    Private Sub btnForexBlog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForexBlog.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Finance\forexblog\forexblog.htm"
        CreateSidebar(path, "Forex Blog")
    End Sub

    Private Sub btnCNNMoney_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCNNMoney.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Finance\CNN Money\cnnmoney.htm"
        CreateSidebar(path, "CNN Money")
    End Sub

    Private Sub btnCBSLiveScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCBSLiveScores.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Sports\CBS Live Scores\cbslivescores.htm"
        CreateSidebar(path, "CBS Scores")
    End Sub

    Private Sub btnSportsSlideshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSportsSlideshow.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Sports\Sports Slideshow\sportsslideshow.htm"
        CreateSidebar(path, "Slideshow")
    End Sub

    Private Sub btnLiveSoccerScores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiveSoccerScores.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Sports\Live Soccer Scores\livesoccerscores.htm"
        CreateSidebar(path, "Soccer scores")
    End Sub

    ''' <summary>
    ''' Unlike the other sidebar handlers it has no Handles clause, so it runs only if it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub btnFootballNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Sports\Football News\footballnews.htm"
        CreateSidebar(path, "Football News")
    End Sub

    Private Sub btnSIcomSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSIcomSidebar.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Sports\Sicom\Sicom.htm"
        CreateSidebar(path, "SI.com News")
    End Sub

    Private Sub btnArtOfTheDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArtOfTheDay.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Art of the Day\artoftheday.htm"
        CreateSidebar(path, "Art of the Day")
    End Sub

    Private Sub btnEpicouriousRecipes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEpicouriousRecipes.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Epicourious\epicourious.htm"
        CreateSidebar(path, "Epicurious")
    End Sub

    Private Sub btnYahooTrailers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooTrailers.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Yahoo Movie trailers\yahoomovietrailers.htm"
        CreateSidebar(path, "Trailers")
    End Sub

    Private Sub btnNGPictureoftheday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNGPictureoftheday.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\National Geographic picture\nationalgeographicpicture.htm"
        CreateSidebar(path, "NG Pic of the Day")
    End Sub

    Private Sub btnQuoteOfTheDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuoteOfTheDay.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Quote of the day\quoteoftheday.htm"
        CreateSidebar(path, "Quote")
    End Sub

    Private Sub btnFindLyrics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindLyrics.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Lyrics\lyrics.htm"
        CreateSidebar(path, "Lyrics")
    End Sub

    Private Sub btnAutomotiveNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutomotiveNews.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Automotive\automotive.htm"
        CreateSidebar(path, "Automotive News")
    End Sub

    Private Sub btnAllRecipes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllRecipes.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\AllRecipes\allrecipes.htm"
        CreateSidebar(path, "Recipes")
    End Sub

    Private Sub btnCellPhones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCellPhones.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Cellphones\cellphones.htm"
        CreateSidebar(path, "Cell phones")
    End Sub

    Private Sub btnItunesTop10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItunesTop10.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\iTunes top 10\itunestop10.htm"
        CreateSidebar(path, "iTunes Top 10")
    End Sub

    Private Sub btnMySpacePopVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMySpacePopVideos.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\MySpace Pop Videos\myspacepopvideos.htm"
        CreateSidebar(path, "MySpace Pop Videos")
    End Sub

    Private Sub btnHealthTips_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHealthTips.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\HealthTips\healthtips.htm"
        CreateSidebar(path, "Health Tips")
    End Sub

    Private Sub btnThisDayinHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThisDayinHistory.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\This Day in History\thisdayinhistory.htm"
        CreateSidebar(path, "This Day...")
    End Sub

    Private Sub btnYouTubeTop10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYouTubeTop10.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\YouTube Top 10\youtubetop10.htm"
        CreateSidebar(path, "YouTube top 10")
    End Sub

    Private Sub btnRhapsodyTopFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRhapsodyTopFeeds.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Lifestyle\Rhapsody Top Feeds\rhapsodytopfeeds.htm"
        CreateSidebar(path, "Rhapsody")
    End Sub

    Private Sub btnMyIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyIP.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\MyIP\myIP.htm"
        CreateSidebar(path, "MyIP")
    End Sub

    Private Sub btnDocumentToPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocumentToPDF.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\ToPDF\toPDF.htm"
        CreateSidebar(path, "Doc2PDF")
    End Sub

    Private Sub btnDownloads_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloads.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\Downloads\downloads.htm"
        CreateSidebar(path, "Downloads")
    End Sub

    Private Sub btnDeveloperSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeveloperSearch.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\Software Developer Search\softdevsearch.htm"
        CreateSidebar(path, "Developer Search")
    End Sub

    Private Sub btnSafePasswords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSafePasswords.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\Safe Passwords\safepasswords.htm"
        CreateSidebar(path, "Safe Passwords")
    End Sub

    Private Sub btnWhois_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhois.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\Whois\whois.htm"
        CreateSidebar(path, "WhoIs")
    End Sub

    Private Sub btnPhoneArena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoneArena.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\PhoneArena\phonearena.htm"
        CreateSidebar(path, "Phone Arena")
    End Sub

    Private Sub btnIPToCountry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIPToCountry.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\IP2Country\ip2country.htm"
        CreateSidebar(path, "IP2Country")
    End Sub

    Private Sub btnThinkGeekRandomProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThinkGeekRandomProduct.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\ThinkGeek Random Product\thinkgeekrandomproduct.htm"
        CreateSidebar(path, "ThinkGeek")
    End Sub

    Private Sub btntechBlogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntechBlogs.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Tech\TechBlogs\techBlogs.htm"
        CreateSidebar(path, "TechBlogs")
    End Sub

    Private Sub btnAnswerCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnswerCom.Click
        On Error Resume Next
        Dim path As String
        ' A web address is passed instead of a local file path, so this sidebar loads remote
        ' content directly.
        path = "http://mobile.answers.com/"
        CreateSidebar(path, "Answers.com")
    End Sub

    Private Sub btnWeatherBug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeatherBug.Click
        On Error Resume Next
        Dim path As String
        ' The remote gadget address is passed as a web address instead of a file under Helpers.
        path = "http://gmodules.com/ig/ifr?url=http://www.labpixies.com/campaigns/weather/weather.xml"
        CreateSidebar(path, "WeatherBug")
    End Sub

    Private Sub btnGoogleCalendar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoogleCalendar.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Google\Calendar\calendar.htm"
        CreateSidebar(path, "GCalendar")
    End Sub

    Private Sub btnGMiniWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGMiniWeb.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Google\miniSearch\miniWeb.htm"
        CreateSidebar(path, "GMini Web")
    End Sub

    Private Sub btnGDocs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGDocs.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Google\Docs\docs.htm"
        CreateSidebar(path, "GDocs")
    End Sub

    ''' <summary>
    ''' Handles two buttons, so both open the same sidebar.
    ''' </summary>
    Private Sub btnGTalk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGTalk.Click, btnGTalk1.Click
        On Error Resume Next
        Dim path As String
        path = "http://talkgadget.google.com/talkgadget/popout"
        CreateSidebar(path, "GTalk")
    End Sub

    Private Sub btnAllGoogleServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllGoogleServices.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Google\All Google Services\AllGoogleServices.htm"
        CreateSidebar(path, "All of Google")
    End Sub

    Private Sub btnGPopularVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPopularVideos.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\Google\Popular Videos\popularvideos.htm"
        CreateSidebar(path, "Popular Videos")
    End Sub

#End Region

#Region " Google utilities "

    ''' <summary>
    ''' activeDoc is not declared in this method, so it is a member of the form and this assignment
    ''' replaces the value other code sees. The TypeOf check keeps the cast from failing.
    ''' </summary>
    Private Sub btnGoogleThumbnails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoogleThumbnails.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If Not activeDoc Is Nothing Then
                    Dim thumbnailsUrl As String
                    ' The address is read from a text file on each click and used exactly as
                    ' stored. A missing or unreadable file throws, and the empty Catch leaves the
                    ' page unchanged.
                    thumbnailsUrl = File.ReadAllText(Application.StartupPath + "\Helpers\Buttons\Utilities\ShowThumbnails.txt")
                    activeDoc.wb.Navigate2(thumbnailsUrl)
                    thumbnailsUrl = Nothing
                End If
            End If
        Catch p As Exception
        End Try
    End Sub

    Private Sub btnGMailWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGMailWindow.Click
        Try
            ' Opens a fixed webmail address in a new tab. Any exception from CreateNewTab is
            ' swallowed.
            CreateNewTab("http://www.gmail.com")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the thumbnails button: the address comes from RSS2PDFImages.txt and is
    ''' loaded into the active browser window.
    ''' </summary>
    Private Sub btnRSS2PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRSS2PDF1.Click
        Try
            If TypeOf (Me.ActiveMdiChild) Is frmBrowser Then
                activeDoc = Me.ActiveMdiChild
                If Not activeDoc Is Nothing Then
                    Dim rss2PdfUrl As String
                    rss2PdfUrl = File.ReadAllText(Application.StartupPath + "\Helpers\Buttons\Utilities\RSS2PDFImages.txt")
                    activeDoc.wb.Navigate2(rss2PdfUrl)
                    rss2PdfUrl = Nothing
                End If
            End If
        Catch es As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the advanced search page from Helpers\SideBars as a sidebar, the same way the sidebar
    ''' handlers above do.
    ''' </summary>
    Private Sub btnGooglePowerSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGooglePowerSearch.Click
        On Error Resume Next
        Dim path As String
        path = Application.StartupPath & "\Helpers\SideBars\GooglePowerSearch\google_advanced.htm"
        CreateSidebar(path, "Power Search")
    End Sub

#End Region
End Class
