' Implements the ribbon button, checkbox and mouse handlers of the main browser window that open
' web services, helper programs and dialogs, clear browser data, and save per-profile options.
' Most handlers end in one of three actions: CreateNewTab opens an address in a new tab,
' CreateSidebar shows a page in a sidebar, or the active frmBrowser's wb control is sent to an
' address or a javascript: snippet that runs inside the current page. Handlers that act on the
' current page first check that the active MDI child is a frmBrowser and store it in the shared
' activeDoc field. The option checkboxes set the fields declared here and write them to the
' current user's profile Settings.xml. Those writes happen only while loading is False.
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

	''' <summary>
	''' Holds the state of chkAutoFill; chkAutoFill_CheckedChanged sets it and saves it as the
	''' "fillforms" element of the profile's Settings.xml.
	''' </summary>
	Friend fillforms As Boolean
	''' <summary>
	''' Holds the state of chkUseAutoLogin; chkUseAutoLogin_CheckedChanged saves it as the
	''' "autologin" element.
	''' </summary>
	Friend autologin As Boolean
	''' <summary>
	''' These three flags hold chkDownloadImages, chkDownloadSounds and chkDownloadVideos, saved as
	''' "bg_images", "bg_sounds" and "bg_videos".
	''' </summary>
	Friend BG_Images As Boolean
	Friend BG_Sounds As Boolean
	Friend BG_Videos As Boolean

#Region "All buttons"

	#Region "Mail buttons"

	''' <summary>
	''' Opens a PopupWindow whose address is a javascript: snippet. The snippet reads the page
	''' title, address and selected text, and opens a compose window with the title (or the address
	''' when there is no title) as subject. When text is selected, the address and the selection
	''' become the body. Any exception is swallowed, so a failure shows nothing.
	''' </summary>
	Private Sub btnGMailNewmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGMailNewmail.Click
		Try
			Dim popmail As New PopupWindow
			' escape() percent-encodes subject and body so that spaces, ampersands and quotes in a
			' title or selection cannot break the query string.
			popmail.url = "javascript:u=location.href;t=document.title;s='';x=document;y=window;if(x.selection){s=x.selection.createRange().text;} else if(y.getSelection){s=y.getSelection();}else if(x.getSelection){s=x.getSelection();}d='http://gmail.google.com/gmail?view=page&name=compose&cmid=0&fs=1&tearoff=1';if(t){su=t;}else{su=u;}d=d+'&su='+escape(su);if(s){d=d+'&body='+escape(u)+escape('\\')+escape(s);}void(window.open(d,'gmail','toolbar=no,width=700,height=700'));"
			popmail.Show()
		Catch
		End Try

	End Sub

	Private Sub btnGeoIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeoIP.Click
		GeoIPDialog.ShowDialog()
	End Sub

	Private Sub btnYahooMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooMail.Click
		' With Resume Next, a failure in CreateSidebar is ignored and no sidebar appears; no error
		' is reported.
		On Error Resume Next

		Dim url As String
		' The sidebar page is a local file under the application's Helpers folder, so the button
		' works only if that file was installed next to the executable.
		url = Application.StartupPath & "\Helpers\SideBars\YahooMail\top.htm"
		CreateSidebar(url, "Yahoo! Mail")
	End Sub

	''' <summary>
	''' Both messenger buttons share this handler, so they always open the same sidebar.
	''' </summary>
	Private Sub btnYahooMessenger2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooMessenger1.Click, btnYahooMessenger2.Click
		On Error Resume Next

		CreateSidebar("http://webmessenger.yahoo.com/", "Yahoo! Messenger")
	End Sub

	#End Region

#Region "Social Networking"

	''' <summary>
	''' Both buttons open the same modal dialog.
	''' </summary>
	Private Sub btnManageBookmarklets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManageBookmarklets.Click, btnBookmarklets.Click
		Bookmarklets.ShowDialog()
	End Sub

#End Region

	#Region "FTP and News"

	''' <summary>
	''' Each helper-program button checks for the file and then starts that same path. The two
	''' strings must be kept identical, or the check and the launch will disagree.
	''' </summary>
	Private Sub btnFilezilla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilezilla.Click
		On Error Resume Next

		If File.Exists(Application.StartupPath & "\Helpers\Buttons\FTP\Filezilla\Filezilla.exe") Then
			Process.Start(Application.StartupPath & "\Helpers\Buttons\FTP\Filezilla\Filezilla.exe")
		Else
			' The missing-file message is the program name followed by the localised text of
			' msgProgramMissing. For example, "Filezilla.exe" plus that label's text.
			MessageBoxEx.Show("Filezilla.exe" & msgProgramMissing.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub btnFTPList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPList.Click
		On Error Resume Next

		If File.Exists(Application.StartupPath & "\Helpers\Buttons\FTP\FTPList\Ftplist.exe") Then
			Process.Start(Application.StartupPath & "\Helpers\Buttons\FTP\FTPList\Ftplist.exe")
		Else
			MessageBoxEx.Show("FTPList.exe" & msgProgramMissing.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub btnFTPSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPSearch.Click
		On Error Resume Next

		If File.Exists(Application.StartupPath & "\Helpers\Buttons\FTP\FTPsearch\Ftpsearch.exe") Then
			Process.Start(Application.StartupPath & "\Helpers\Buttons\FTP\FTPsearch\Ftpsearch.exe")
		Else
			MessageBoxEx.Show("FTPSearch.exe" & msgProgramMissing.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	''' <summary>
	''' Only the handler's name reads "bnt"; the Handles clause must keep matching the button's
	''' actual name or the click is not wired.
	''' </summary>
	Private Sub bntPutty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bntPutty.Click
		On Error Resume Next

		If File.Exists(Application.StartupPath & "\Helpers\Buttons\FTP\putty\putty.exe") Then
			Process.Start(Application.StartupPath & "\Helpers\Buttons\FTP\putty\putty.exe")
		Else
			MessageBoxEx.Show("Putty.exe" & msgProgramMissing.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub btnXNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXNews.Click
		On Error Resume Next

		If File.Exists(Application.StartupPath & "\Helpers\Buttons\FTP\Xnews\xnews.exe") Then
			Process.Start(Application.StartupPath & "\Helpers\Buttons\FTP\Xnews\xnews.exe")
		Else
			MessageBoxEx.Show("XNews.exe" & msgProgramMissing.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	''' <summary>
	''' Handles both RSS trees. It records in rightMouseRSS whether the last click used the right or
	''' middle button, and clears it for any other button.
	''' </summary>
	Private Sub treeRSS_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeRSS.MouseClick, TreeRSSList.MouseClick
		On Error Resume Next

		' Or evaluates both comparisons; a click with any other button, including the left one,
		' sets the flag to False.
		If e.Button = MouseButtons.Right Or e.Button = MouseButtons.Middle Then
			rightMouseRSS = True
		Else
			rightMouseRSS = False
		End If
	End Sub

	#End Region

	#Region "MSN Messenger"


	Private Sub btnMeebo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeebo.Click
		On Error Resume Next

		CreateNewTab("http://www.meebo.com")
	End Sub

	''' <summary>
	''' Like the other sidebar buttons, it builds a path under StartupPath and hands it with a
	''' caption to CreateSidebar; errors are silently skipped.
	''' </summary>
	Private Sub btnAOLMessenger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAOLMessenger.Click
		On Error Resume Next

		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\AOLMessenger\aol.htm"
		CreateSidebar(url, "AOL Messenger")
	End Sub

	Private Sub btnMSNMessenger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSNMessenger1.Click
		On Error Resume Next

		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\MSNWebMessenger\msnwebmsg.htm"
		CreateSidebar(url, "MSN Messenger")
	End Sub

	#End Region

	#Region "Hotmail"

	Private Sub btnHotmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotmail.Click
		On Error Resume Next

		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\Hotmail\top.htm"
		CreateSidebar(url, "Hotmail")
	End Sub

	Private Sub btnHotmailInbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotmailInbox.Click
		On Error Resume Next
		CreateNewTab("http://www.hotmail.com")
	End Sub

	''' <summary>
	''' Does nothing when the active MDI child is not a browser window, for example when no tab is
	''' open. Exceptions are swallowed.
	''' </summary>
	Private Sub btnHotmailNewBlankMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotmailNewBlankMail.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				' Assigning activeDoc here changes the shared field that other handlers also use,
				' so it ends pointing at this window.
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					' Navigate2 replaces the current tab's page with the local helper page instead
					' of opening a new tab.
					activeDoc.wb.Navigate2(Application.StartupPath & "\Helpers\Buttons\Hotmail Tools\NewBlankMail.html")
				Else
					CreateNewTab(Application.StartupPath & "\Helpers\Buttons\Hotmail Tools\NewBlankMail.html")
				End If
			End If
		Catch
		End Try

	End Sub

	''' <summary>
	''' Like the blank-mail button, it loads a local helper page into the current browser tab and
	''' does nothing if no browser window is active.
	''' </summary>
	Private Sub btnHotmailSelectedMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotmailSelectedMail.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					activeDoc.wb.Navigate2(Application.StartupPath & "\Helpers\Buttons\Hotmail Tools\HotmailThisPage.html")
				End If
			End If
		Catch
		End Try

	End Sub

	#End Region

#End Region

#Region "Miscellaneous Buttons"

	#Region "Yahoo Video"

	Private Sub btnYahooTopVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooTopVideos.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\YahooTopVideos\yahootopvideos.htm"
		CreateSidebar(url, "Yahoo! Videos")
	End Sub

	Private Sub btnYahooTodayPopularSearches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYahooTodayPopularSearches.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\YahooMostPopular\yahoomostpopular.htm"
		CreateSidebar(url, "Yahoo! Popular Searches")
	End Sub

	#End Region

	#Region "Search Engines"

	Private Sub btnMultiSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiSearch.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\Tools\MultiSearchLight\multisearchlight.htm"
		CreateSidebar(url, "Multi Search")
	End Sub

	#End Region

	#Region "MSN Messenger FX"

	Private Sub btnMSNMessengerFX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSNMessengerFX.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\MSN\MessengerFX\messengerfx.htm"
		CreateSidebar(url, "MessengerFX")
	End Sub

	#End Region

	#Region "Ebay"

	Private Sub btnOfficialEbayGadget_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfficialEbayGadget.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\ebay\OfficialeBayGadget\ebay.htm"
		CreateSidebar(url, "eBay gadget")
	End Sub

	Private Sub btnGoofbay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoofbay.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\ebay\Goofbay\goofbay.htm"
		CreateSidebar(url, "Goofbay")
	End Sub

	Private Sub btnEbaySleuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEbaySleuth.Click
		On Error Resume Next
		Dim url As String
		url = Application.StartupPath & "\Helpers\SideBars\ebay\eBay Sleuth\ebaysleuth.htm"
		CreateSidebar(url, "eBay Sleuth")
	End Sub

	#End Region

	''' <summary>
	''' Both favorites buttons open FavoritesManager with the category "Uncategorized", "Default",
	''' and the current page's title and address. If the page has no loaded Document, the resulting
	''' exception is caught and no dialog opens.
	''' </summary>
	Private Sub btnAddSiteToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSiteToFavorites.Click, btnAddToFavorites.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					Dim favoritesDialog As New FavoritesManager("Uncategorized", "Default", activeDoc.wb.Document.Title, activeDoc.wb.Document.Url.ToString)
					favoritesDialog.ShowDialog()
				End If
			End If
		Catch
		End Try

	End Sub

	''' <summary>
	''' Opens the profiles dialog modally, so the main window is blocked until it closes.
	''' </summary>
	Private Sub btnIdentityManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIdentityManager.Click
		frmProfiles.ShowDialog()
	End Sub

	Private Sub BtnDeleteCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeleteCache.Click
		' Any failure jumps to the end of the handler and shows the error. Files deleted before the
		' failure stay deleted.
		On Error GoTo ErrorHandler
		' Nothing is deleted unless the user answers Yes.
		Dim Answer As DialogResult = MessageBoxEx.Show(msgDeleteCache.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		If Answer = DialogResult.Yes Then
			' The folder is created when missing so that the SetAttributes and GetFiles calls
			' below have a path to work on.
			Dim dirI As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
			If Not dirI.Exists Then
				dirI.Create()
			End If

			' Folder attributes are reset to Normal first, so a read-only folder does not block
			' the deletion below.
			IO.File.SetAttributes(System.Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), IO.FileAttributes.Normal)
			Dim strfiles() As String
			strfiles = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
			Dim s As String
			' GetFiles lists only files directly in the folder; files in subfolders are removed
			' later by the recursive Delete. Clearing each file's attributes first lets read-only
			' or hidden files be deleted.
			For Each s In strfiles
				IO.File.SetAttributes(s, IO.FileAttributes.Normal)
				IO.File.Delete(s)
				' DoEvents lets the window repaint between deletions, because the whole loop runs
				' on the UI thread.
				Application.DoEvents()
			Next s

			' Delete(True) removes the folder with all remaining subfolders and files, so the
			' cache folder itself is gone after a successful run.
			dirI.Delete(True)
		End If
		Exit Sub
ErrorHandler:
		MessageBoxEx.Show(Err.Description, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

	End Sub

	''' <summary>
	''' Same sequence as the cache handler, applied to the Cookies special folder: confirm, create
	''' if missing, reset attributes, delete files, then delete the folder recursively. An error
	''' shows Err.Description and stops; files deleted before it stay deleted.
	''' </summary>
	Private Sub btnDeleteCookies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteCookies.Click
		On Error GoTo ErrorHandler
		Dim Answer As DialogResult = MessageBoxEx.Show(msgDeleteCookies.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		If Answer = DialogResult.Yes Then
			Dim dirI As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
			If Not dirI.Exists Then
				dirI.Create()
			End If

			IO.File.SetAttributes(System.Environment.GetFolderPath(Environment.SpecialFolder.Cookies), IO.FileAttributes.Normal)
			Dim strfiles() As String
			strfiles = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
			Dim s As String
			For Each s In strfiles
				If InStr(s, ".txt", CompareMethod.Text) <> 0 Then
					IO.File.SetAttributes(s, IO.FileAttributes.Normal)
					IO.File.Delete(s)
					Application.DoEvents()
				End If
			Next s

			' The recursive delete then removes whatever the loop skipped, together with the
			' folder.
			dirI.Delete(True)
		End If
		Exit Sub
ErrorHandler:
		MessageBoxEx.Show(Err.Description, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

	End Sub

	''' <summary>
	''' Same sequence again for the History special folder, with the same error handling and the
	''' same recursive removal of the folder at the end.
	''' </summary>
	Private Sub btnDeleteIeHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteIeHistory.Click
		On Error GoTo ErrorHandler
		Dim Answer As DialogResult = MessageBoxEx.Show(msgDeleteHistory.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		If Answer = DialogResult.Yes Then
			Dim dirI As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.History))
			If Not dirI.Exists Then
				dirI.Create()
			End If

			IO.File.SetAttributes(System.Environment.GetFolderPath(Environment.SpecialFolder.History), IO.FileAttributes.Normal)

			Dim s As String
			Dim strfiles() As String
			strfiles = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.History))
			For Each s In strfiles
				' SetAttributes replaces all attributes with Temporary alone, which also clears
				' ReadOnly and lets Delete succeed.
				IO.File.SetAttributes(s, IO.FileAttributes.Temporary)
				IO.File.Delete(s)
				Application.DoEvents()
			Next s

			dirI.Delete(True)
		End If
		Exit Sub
ErrorHandler:
		MessageBoxEx.Show(Err.Description, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

	End Sub

	''' <summary>
	''' Clears the browser's own history, which is kept in history.xml inside the current user's
	''' profile folder, not the system History folder. When the file does not exist nothing happens;
	''' with Resume Next, any failure while loading or saving is ignored.
	''' </summary>
	Private Sub btnDeleteHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteHistory.Click
		On Error Resume Next
		If IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\history.xml") = True Then
			Dim objHistory As New Chilkat.Xml()
			objHistory.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\history.xml")

			' Clear is called on the loaded document, and the result is saved back over the same
			' path, so the file remains but its previous content is not kept.
			objHistory.Clear()
			objHistory.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\history.xml")
			objHistory.Dispose()
		End If

	End Sub

	''' <summary>
	''' User management opens only when CurUserName equals "Admin". It is shown modelessly with
	''' Show, while most other dialogs here use ShowDialog.
	''' </summary>
	Private Sub btnUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsers.Click
		On Error Resume Next

		If CurUserName = "Admin" Then
			UserManager.Show()
		Else
			MessageBoxEx.Show(msgInsufficientRights.Text, "Hydra", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End If
	End Sub

	Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
		On Error Resume Next
		' A logged-in user, meaning anyone but "Guest", must confirm before the login dialog
		' opens. The prompt is msgLoggedIn1, then the user name, then msgLoggedIn2.
		If CurUserName <> "Guest" Then
			Dim dlg As DialogResult
			dlg = MessageBoxEx.Show(msgLoggedIn1.Text + CurUserName + msgLoggedIn2.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
			If dlg = DialogResult.Yes Then
				Login.ShowDialog()
			End If
		Else
			Login.ShowDialog()
		End If

	End Sub

	Private Sub btnSaveAsShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	''' <summary>
	''' While loading is True, checkbox changes are not saved. This keeps values set in code during
	''' loading from being written back to My.Settings.LoginScreen.
	''' </summary>
	Private Sub chkShowLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkShowLogin.CheckedChanged
		If loading <> True Then
			My.Settings.LoginScreen = chkShowLogin.Checked
		End If
	End Sub

	''' <summary>
	''' Runs a javascript: snippet in the current page. It uses the selected text; if that is
	''' shorter than two characters, it uses the page address instead, or prompts for a term when
	''' the address is empty or starts with "about:".
	''' </summary>
	Private Sub btnTechnoratiThis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiThis.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					' Navigation happens only when the selection or prompt gives a value.
					' Cancelling the prompt returns null, and the page stays as it is.
					activeDoc.wb.Navigate2("javascript:w=window;d=document;var u;s='';ds=d.selection;if(ds&&ds!=u){if(ds.createRange()!=u){s=ds.createRange().text;}}else if(d.getSelection!=u){s=d.getSelection()+'';}else if(w.getSelection!=u){s=w.getSelection()+'';} if(s.length<2){h=String(w.location.href);if(h.length==0||h.substring(0,6)=='about:'){s=prompt('Technorati Realtime Search for:',s);}else{s=w.location.href;}}if(s!=null)w.location='http://technorati.com/search/'+escape(s)+'?sub=toolsearch';void(1);")
				End If
			End If
		Catch ex As Exception

		End Try

	End Sub

	Private Sub btnTechnoratiWatchlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiWatchlist.Click
		CreateNewTab("http://technorati.com/watchlist/")
	End Sub

	Private Sub btnTechnoratiTagGenerator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiTagGenerator.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					' The snippet opens a 300 by 260 pop-up and focuses it after 100 ms. When the
					' pop-up is blocked and window.open returns nothing, the focus call is
					' skipped.
					activeDoc.wb.Navigate2("javascript:w=window;wo=w.open('http://technorati.com/tools/tag-generator/index.html','_blank','width=300,height=260,resizable=no');if(wo)setTimeout(function() {wo.focus()},100);void(0);")
				End If
			End If
		Catch ex As Exception

		End Try
	End Sub

	Private Sub btnTechnoratiWTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiWTF.Click
		CreateNewTab("http://technorati.com/wtf/")
	End Sub

	Private Sub btnTechnoratiPopular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiPopular.Click
		CreateNewTab("http://technorati.com/pop/")
	End Sub

	Private Sub btnTechnoratiFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTechnoratiFavorites.Click
		CreateNewTab("http://technorati.com/faves/")
	End Sub

	Private Sub btnDiggMainPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggMainPage.Click
		CreateNewTab("http://www.digg.com")
	End Sub

	Private Sub btnDiggNews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggNews.Click
		CreateNewTab("http://www.digg.com/news")
	End Sub

	Private Sub btnDiggVideos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggVideos.Click
		CreateNewTab("http://www.digg.com/videos")
	End Sub

	Private Sub btnDiggPodcasts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggPodcasts.Click
		CreateNewTab("http://www.digg.com/podcasts")
	End Sub

	''' <summary>
	''' The Digg, Bloglines and del.icio.us buttons split between CreateNewTab for full pages and
	''' CreateSidebar with a caption for the compact versions.
	''' </summary>
	Private Sub btnDiggSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiggSidebar.Click
		On Error Resume Next
		Dim url As String
		url = "http://www.diggriver.com"
		CreateSidebar(url, "Digg")
	End Sub

	Private Sub btnBloglinesmain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesmain.Click
		CreateNewTab("http://www.bloglines.com")
	End Sub

	Private Sub btnBloglinesSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesSidebar.Click
		CreateSidebar("http://www.bloglines.com/mobile", "Bloglines")
	End Sub

	Private Sub btnBloglinesFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesFeeds.Click
		CreateNewTab("http://www.bloglines.com/myblogs")
	End Sub

	Private Sub btnBloglinesBlogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesBlogs.Click
		CreateNewTab("http://www.bloglines.com/myblogs?mode=2")
	End Sub

	Private Sub btnBloglinesSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesSearch.Click
		CreateNewTab("http://www.bloglines.com/search")
	End Sub

	Private Sub btnBloglinesForums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesForums.Click
		CreateNewTab("http://www.bloglines.com/forums/login.php")
	End Sub

	Private Sub btnBloglinesClippings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesClippings.Click
		CreateNewTab("http://www.bloglines.com/myblogs?mode=1")
	End Sub

	Private Sub btnBloglinesPlaylists_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBloglinesPlaylists.Click
		CreateNewTab("http://www.bloglines.com/myblogs?mode=3")
	End Sub

	Private Sub btnDeliciousSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousSidebar.Click
		On Error Resume Next
		Dim url As String
		url = "http://mobilicio.us"
		CreateSidebar(url, "Mobilicio.us")
	End Sub

	Private Sub btnDeliciousHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousHome.Click
		CreateNewTab("http://del.icio.us")
	End Sub

	Private Sub btnDeliciousNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousNetwork.Click
		CreateNewTab("http://del.icio.us/network")
	End Sub

	Private Sub btnDeliciousSubscriptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousSubscriptions.Click
		CreateNewTab("http://del.icio.us/subscriptions")
	End Sub

	Private Sub btnDeliciouslinksForYou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciouslinksForYou.Click
		CreateNewTab("http://del.icio.us/for")
	End Sub

	Private Sub btnDeliciousPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousPost.Click
		CreateNewTab("http://del.icio.us/post")
	End Sub

	''' <summary>
	''' Replaces the current page with a posting form. The form gets the page address, the title and
	''' any selected text as url, title and extended, each passed through escape().
	''' </summary>
	Private Sub btnAddThisToDelicious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddThisToDelicious.Click
		Try
			If TypeOf Me.ActiveMdiChild Is frmBrowser Then
				activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
				If Not (activeDoc Is Nothing) Then
					' The selection is read through whichever API the page offers
					' (window.getSelection, document.getSelection or document.selection), and '' +
					' turns it into a string.
					activeDoc.wb.Navigate2("javascript:h=location.href;t=document.title;e = '' + (window.getSelection ? window.getSelection() : document.getSelection ? document.getSelection() : document.selection.createRange().text); location='http://del.icio.us/post?jump=close&url=' + escape(h) + '&title=' + escape(t) + '&extended=' + escape(e).replace(/ /g, '+'); void 0")
				End If
			End If
		Catch ex As Exception

		End Try

	End Sub

	Private Sub btnDeliciousPopular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousPopular.Click
		CreateNewTab("http://del.icio.us/popular")
	End Sub

	Private Sub btnDeliciousRecent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousRecent.Click
		CreateNewTab("http://del.icio.us/recent")
	End Sub

	Private Sub btnDeliciousSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousSearch.Click
		CreateNewTab("http://del.icio.us/search")
	End Sub

	Private Sub btnDeliciousSearchTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeliciousSearchTag.Click
		CreateNewTab("http://del.icio.us/tag")
	End Sub

	''' <summary>
	''' Unlike the other current-page handlers it has no Try block, so an exception from Navigate2
	''' is not caught here. It sends the current page to a conversion service, passing its own
	''' address escaped as url_to_render.
	''' </summary>
	Private Sub btnPageToPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageToPDF.Click
		If TypeOf Me.ActiveMdiChild Is frmBrowser Then
			activeDoc = TryCast(Me.ActiveMdiChild, frmBrowser)
			If Not (activeDoc Is Nothing) Then
				activeDoc.wb.Navigate2("javascript:location.href='http://www.seven49.net/html2pdf/?url_to_render='+escape(location.href)")
			End If
		End If
	End Sub

	''' <summary>
	''' Updates fillforms right away. The value is saved only if the profile already has a
	''' Settings.xml; otherwise the change lasts only for this session.
	''' </summary>
	Private Sub chkAutoFill_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkAutoFill.CheckedChanged
		If loading = False Then
			fillforms = chkAutoFill.Checked

			If File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") = True Then
				Dim objWebSettings As New Chilkat.Xml()

				'  Load the XML file, modify it and save it back to the file.
				objWebSettings.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				' CStr on a Boolean writes the text "True" or "False" as the content of the child
				' element.
				objWebSettings.UpdateChildContent("fillforms", CStr(fillforms))
				objWebSettings.GetRoot2()

				' The whole document is saved back over the same file, so the other settings in it
				' are kept while this one element changes.
				objWebSettings.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
				objWebSettings.Dispose()
			End If
		End If
	End Sub

	''' <summary>
	''' Same load, update, save pattern as chkAutoFill_CheckedChanged, storing BG_Images under
	''' "bg_images"; nothing is written while loading is True.
	''' </summary>
	Private Sub chkDownloadImages_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkDownloadImages.CheckedChanged
		If loading = False Then
			BG_Images = chkDownloadImages.Checked
			If File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") = True Then
				Dim objWebSettings As New Chilkat.Xml()

				'  Load the XML file, modify it and save it back to the file.
				objWebSettings.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.UpdateChildContent("bg_images", CStr(BG_Images))
				objWebSettings.GetRoot2()

				objWebSettings.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.Dispose()
			End If
		End If
	End Sub

	''' <summary>
	''' Same pattern, storing BG_Sounds under "bg_sounds".
	''' </summary>
	Private Sub chkDownloadSounds_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkDownloadSounds.CheckedChanged
		If loading = False Then
			BG_Sounds = chkDownloadSounds.Checked
			If File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") = True Then
				Dim objWebSettings As New Chilkat.Xml()

				'  Load the XML file, modify it and save it back to the file.
				objWebSettings.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.UpdateChildContent("bg_sounds", CStr(BG_Sounds))
				objWebSettings.GetRoot2()

				objWebSettings.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
				objWebSettings.Dispose()
			End If
		End If
	End Sub

	''' <summary>
	''' Same pattern, storing BG_Videos under "bg_videos".
	''' </summary>
	Private Sub chkDownloadVideos_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkDownloadVideos.CheckedChanged
		If loading = False Then
			BG_Videos = chkDownloadVideos.Checked
			If File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") = True Then
				Dim objWebSettings As New Chilkat.Xml()

				'  Load the XML file, modify it and save it back to the file.
				objWebSettings.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.UpdateChildContent("bg_videos", CStr(BG_Videos))
				objWebSettings.GetRoot2()

				objWebSettings.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.Dispose()
			End If
		End If
	End Sub

	''' <summary>
	''' Both buttons show Collector modelessly, so it can stay open beside the browser.
	''' </summary>
	Private Sub btnLoadCollector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadCollector.Click, btnClipBoardContainer.Click
		Collector.Show()
	End Sub

	Private Sub btnManagePresets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManagePresets.Click
		Configurator.ShowDialog()
	End Sub

	Private Sub btnForms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForms.Click
		frmWebForms.ShowDialog()
	End Sub

	Private Sub btnAutoLoginSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoLoginSettings.Click
		frmLogins.ShowDialog()
	End Sub

	''' <summary>
	''' Same pattern as the other option checkboxes: autologin is set right away and saved under
	''' "autologin" only when the profile's Settings.xml exists.
	''' </summary>
	Private Sub chkUseAutoLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkUseAutoLogin.CheckedChanged
		If loading = False Then
			autologin = chkUseAutoLogin.Checked

			If File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") = True Then
				Dim objWebSettings As New Chilkat.Xml()

				'  Load the XML file, modify it and save it back to the file.
				objWebSettings.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")

				objWebSettings.UpdateChildContent("autologin", CStr(autologin))
				objWebSettings.GetRoot2()

				objWebSettings.SaveXml(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
				objWebSettings.Dispose()
			End If
		End If
	End Sub

#End Region

End Class
