Imports System.IO

''' <summary>
''' The settings dialog. It opens showing the current settings; each change is applied at once the
''' way the main window's own switches apply it: HydraMain's flag, the profile's Settings.xml (when
''' the profile has one) and My.Settings (saved when the dialog closes). The ad and popup lists are
''' the profile's blockedads.xml and blockedpopups.xml; the download extensions are
''' My.Settings.ExtensionsToDownload.
''' </summary>
Public Class HydraOptions
    ' Set while the controls are filled from the current settings, so nothing is written back.
    Private loading As Boolean

    ''' <summary>
    ''' This builds a path inside the current user's profile folder under the startup folder. For
    ''' user X and "blockedads.xml" it gives StartupPath\profiles\X\blockedads.xml. CurUserName is
    ''' read at each call, so the path follows its current value.
    ''' </summary>
    Private Shared Function ProfileFile(ByVal name As String) As String
        Return Application.StartupPath & "\profiles\" & CurUserName & "\" & name
    End Function

    Private Sub HydraOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Setting loading first matters: each Checked assignment below raises its CheckedChanged
        ' handler, which would otherwise write the same value back into My.Settings, the main
        ' window's switch and Settings.xml.
        loading = True
        Try
            ' The first eleven boxes mirror HydraMain's live flags. The remaining six come from
            ' My.Settings.
            Dim main As HydraMain = My.Forms.HydraMain
            chkBlockAds.Checked = main.adblocker
            chkBlockPopups.Checked = main.popupblocker
            chkPhishingFilter.Checked = main.phishingfilter
            chkBGImages.Checked = main.BG_Images
            chkBGSounds.Checked = main.BG_Sounds
            chkBGVideos.Checked = main.BG_Videos
            chkAutoFillForms.Checked = main.fillforms
            chkAutoLogins.Checked = main.autologin
            chkSaveSession.Checked = main.SessionRestore
            chkUseDownloadManager.Checked = main.UseDownloadManager
            chkUseGestures.Checked = main.UseGestures
            chkFormsContentSaving.Checked = My.Settings.SaveFormsAuto
            chkClearCache.Checked = My.Settings.DeleteCache
            chkDelTemp.Checked = My.Settings.DeleteTempFiles
            chkDelCookies.Checked = My.Settings.DeleteCookies
            chkClearTypedURLs.Checked = My.Settings.DeleteTypedURLS
            chkClearHistory.Checked = My.Settings.DeleteHistory
            ' The two filter lists are read straight from the profile files, not from HydraMain's
            ' filter collections.
            FillList(lstBlockAds, "blockedads.xml")
            FillList(lstBlockedPopups, "blockedpopups.xml")
            lstDownloadExtensions.Items.Clear()
            ' When the setting is Nothing, no extensions are listed.
            If My.Settings.ExtensionsToDownload IsNot Nothing Then
                For Each ext As String In My.Settings.ExtensionsToDownload
                    lstDownloadExtensions.Items.Add(ext)
                Next
            End If
        Finally
            ' This is reset in Finally so that an exception while filling, for instance from
            ' HydraMain or a profile file, does not leave every handler silenced for the rest of
            ' the dialog's life.
            loading = False
        End Try
    End Sub

#Region "Settings.xml"
    ''' <summary>
    ''' Writes one value into the profile's Settings.xml, adding the element when the file has none.
    ''' Without a Settings.xml nothing is written (as everywhere in the program).
    ''' </summary>
    Private Shared Sub SaveToProfile(ByVal key As String, ByVal value As Boolean)
        If Not File.Exists(ProfileFile("Settings.xml")) Then Exit Sub
        Dim xml As New Chilkat.Xml
        xml.LoadXmlFile(ProfileFile("Settings.xml"))
        ' When the tag is missing, the child is created with the value, and the following
        ' UpdateChildContent sets the same text again. Both paths end with the element holding
        ' "True" or "False", which is CStr of a Boolean.
        If Not xml.HasChildWithTag(key) Then xml.NewChild(key, CStr(value))
        xml.UpdateChildContent(key, CStr(value))
        ' This returns the object to the document root before the file is saved.
        xml.GetRoot2()
        ' The file is rewritten in place, and the other elements loaded above are kept.
        xml.SaveXml(ProfileFile("Settings.xml"))
        xml.Dispose()
    End Sub
#End Region

#Region "Check boxes"
    ' These switches stand on the main window too: setting its switch runs the main window's own handler,
    ' which sets HydraMain's flag, writes the profile's Settings.xml and loads the ads or popups filter.
    Private Sub chkBlockAds_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBlockAds.CheckedChanged
        If loading Then Exit Sub
        My.Settings.AdBlocker = chkBlockAds.Checked
        ' The main window's box raises CheckedChanged only when its value actually changes. Its
        ' own handler then does the flag, Settings.xml and filter work, so this handler itself
        ' only stores My.Settings. Each handler in this region begins with the loading guard.
        My.Forms.HydraMain.chkBlockAds.Checked = chkBlockAds.Checked
    End Sub

    Private Sub chkBlockPopups_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBlockPopups.CheckedChanged
        If loading Then Exit Sub
        My.Settings.PopupBlocker = chkBlockPopups.Checked
        My.Forms.HydraMain.chkBlockPopups.Checked = chkBlockPopups.Checked
    End Sub

    Private Sub chkPhishingFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPhishingFilter.CheckedChanged
        If loading Then Exit Sub
        My.Settings.PhishingFilter = chkPhishingFilter.Checked
        ' On the main window this switch is named chkPhish.
        My.Forms.HydraMain.chkPhish.Checked = chkPhishingFilter.Checked
    End Sub

    Private Sub chkBGImages_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBGImages.CheckedChanged
        If loading Then Exit Sub
        My.Settings.BG_Images = chkBGImages.Checked
        ' The background image, sound and video options drive the main window's download switches.
        My.Forms.HydraMain.chkDownloadImages.Checked = chkBGImages.Checked
    End Sub

    Private Sub chkBGSounds_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBGSounds.CheckedChanged
        If loading Then Exit Sub
        My.Settings.BG_Sounds = chkBGSounds.Checked
        My.Forms.HydraMain.chkDownloadSounds.Checked = chkBGSounds.Checked
    End Sub

    Private Sub chkBGVideos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBGVideos.CheckedChanged
        If loading Then Exit Sub
        My.Settings.BG_Videos = chkBGVideos.Checked
        My.Forms.HydraMain.chkDownloadVideos.Checked = chkBGVideos.Checked
    End Sub

    Private Sub chkAutoFillForms_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAutoFillForms.CheckedChanged
        If loading Then Exit Sub
        My.Settings.FillForms = chkAutoFillForms.Checked
        My.Forms.HydraMain.chkAutoFill.Checked = chkAutoFillForms.Checked
    End Sub

    Private Sub chkAutoLogins_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAutoLogins.CheckedChanged
        If loading Then Exit Sub
        My.Settings.AutoLogin = chkAutoLogins.Checked
        My.Forms.HydraMain.chkUseAutoLogin.Checked = chkAutoLogins.Checked
    End Sub

    Private Sub chkSaveSession_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSaveSession.CheckedChanged
        ' Unlike the handlers above, this one and the next two set HydraMain's field, My.Settings
        ' and the profile's Settings.xml directly, instead of going through a main-window switch.
        If loading Then Exit Sub
        ' On exit the open tabs are saved only when SessionRestore is on, and restored at the next
        ' login.
        My.Forms.HydraMain.SessionRestore = chkSaveSession.Checked
        My.Settings.SessionRestore = chkSaveSession.Checked
        ' One box drives two settings, so after this handler SessionRestore and SaveSessionAuto
        ' always hold the same value.
        My.Settings.SaveSessionAuto = chkSaveSession.Checked
        SaveToProfile("sessionrestore", chkSaveSession.Checked)
    End Sub

    Private Sub chkUseDownloadManager_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUseDownloadManager.CheckedChanged
        If loading Then Exit Sub
        My.Forms.HydraMain.UseDownloadManager = chkUseDownloadManager.Checked
        My.Settings.UseDownloadManager = chkUseDownloadManager.Checked
        SaveToProfile("usedownloadmanager", chkUseDownloadManager.Checked)
    End Sub

    Private Sub chkUseGestures_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUseGestures.CheckedChanged
        If loading Then Exit Sub
        My.Forms.HydraMain.UseGestures = chkUseGestures.Checked
        My.Settings.UseGestures = chkUseGestures.Checked
        SaveToProfile("usegestures", chkUseGestures.Checked)
        ' The flag is set before EnableGestures is called, so HydraMain's field already agrees
        ' with the argument when it runs.
        My.Forms.HydraMain.EnableGestures(chkUseGestures.Checked)
    End Sub

    ' Saving typed form data and the clean-up on exit are read from My.Settings only.
    Private Sub chkFormsContentSaving_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFormsContentSaving.CheckedChanged
        ' These six handlers write only to My.Settings, which reaches disk through the Save in
        ' FormClosed.
        If Not loading Then My.Settings.SaveFormsAuto = chkFormsContentSaving.Checked
    End Sub

    Private Sub chkClearCache_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkClearCache.CheckedChanged
        If Not loading Then My.Settings.DeleteCache = chkClearCache.Checked
    End Sub

    Private Sub chkDelTemp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDelTemp.CheckedChanged
        If Not loading Then My.Settings.DeleteTempFiles = chkDelTemp.Checked
    End Sub

    Private Sub chkDelCookies_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDelCookies.CheckedChanged
        If Not loading Then My.Settings.DeleteCookies = chkDelCookies.Checked
    End Sub

    Private Sub chkClearTypedURLs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkClearTypedURLs.CheckedChanged
        If Not loading Then My.Settings.DeleteTypedURLS = chkClearTypedURLs.Checked
    End Sub

    Private Sub chkClearHistory_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkClearHistory.CheckedChanged
        If Not loading Then My.Settings.DeleteHistory = chkClearHistory.Checked
    End Sub
#End Region

#Region "Blocked ads and popups"
    ''' <summary>
    ''' Each non-empty child of the root becomes one row, whatever its tag, and empty elements are
    ''' skipped. A missing file leaves the list empty rather than failing. Duplicates in the file
    ''' appear as duplicate rows.
    ''' </summary>
    Private Sub FillList(ByVal list As ListView, ByVal fileName As String)
        list.Items.Clear()
        If Not File.Exists(ProfileFile(fileName)) Then Exit Sub
        Dim xml As New Chilkat.Xml
        xml.LoadXmlFile(ProfileFile(fileName))
        Dim item As Chilkat.Xml = xml.FirstChild
        Do Until item Is Nothing
            If item.Content <> "" Then list.Items.Add(item.Content)
            item = item.NextSibling
        Loop
    End Sub

    ''' <summary>
    ''' Writes the list back to the profile file (one item element per entry) and to the filter
    ''' collection the browser tabs check.
    ''' </summary>
    Private Sub SaveList(ByVal list As ListView, ByVal fileName As String, ByVal rootTag As String, ByVal filter As Collection)
        ' The document is built from scratch from the list rather than edited. After every add or
        ' remove, the file, the ListView and the filter collection therefore hold the same entries
        ' in the same order.
        Dim xml As New Chilkat.Xml
        xml.Tag = rootTag
        ' The collection passed in is HydraMain's own object. Clearing and refilling it changes
        ' what the main window sees at once, without reassigning its field.
        filter.Clear()
        For Each entry As ListViewItem In list.Items
            xml.NewChild("item", entry.Text)
            filter.Add(entry.Text)
        Next
        ' This overwrites the profile file, with rootTag ("blockedads" or "blockedpopups") as the
        ' document element.
        xml.SaveXml(ProfileFile(fileName))
        xml.Dispose()
    End Sub

    Private Sub btnAddBlockedAd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddBlockedAd.Click
        ' Blank or whitespace-only input is ignored, and text is trimmed before it is added.
        ' Duplicates are not checked, so the same entry can appear twice.
        If txAdCriteria.Text.Trim = "" Then Exit Sub
        lstBlockAds.Items.Add(txAdCriteria.Text.Trim)
        ' SaveList writes the file and refreshes adsFilter in one step after the list changes.
        SaveList(lstBlockAds, "blockedads.xml", "blockedads", My.Forms.HydraMain.adsFilter)
        txAdCriteria.Text = ""
    End Sub

    Private Sub btnRemoveAdFromList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveAdFromList.Click
        For Each entry As ListViewItem In lstBlockAds.SelectedItems
            entry.Remove()
        Next
        ' With nothing selected, the list is saved unchanged.
        SaveList(lstBlockAds, "blockedads.xml", "blockedads", My.Forms.HydraMain.adsFilter)
    End Sub

    Private Sub btnAddNewPopup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddNewPopup.Click
        If txAdPopup.Text.Trim = "" Then Exit Sub
        lstBlockedPopups.Items.Add(txAdPopup.Text.Trim)
        ' As for ads, but the popup list refreshes HydraMain's PopupsFilter.
        SaveList(lstBlockedPopups, "blockedpopups.xml", "blockedpopups", My.Forms.HydraMain.PopupsFilter)
        txAdPopup.Text = ""
    End Sub

    ' Removes the selected sites from the popup list.
    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        For Each entry As ListViewItem In lstBlockedPopups.SelectedItems
            entry.Remove()
        Next
        ' This saves the popup list back after removal.
        SaveList(lstBlockedPopups, "blockedpopups.xml", "blockedpopups", My.Forms.HydraMain.PopupsFilter)
    End Sub
#End Region

#Region "Download extensions"
    ''' <summary>
    ''' A new StringCollection is built and assigned each time, replacing the setting wholesale. An
    ''' empty list yields an empty collection, not Nothing.
    ''' </summary>
    Private Sub SaveExtensions()
        Dim list As New System.Collections.Specialized.StringCollection
        For Each entry As ListViewItem In lstDownloadExtensions.Items
            list.Add(entry.Text)
        Next
        ' This changes My.Settings in memory only; it reaches disk with the Save in FormClosed.
        My.Settings.ExtensionsToDownload = list
    End Sub

    Private Sub btnAddExtension_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddExtension.Click
        ' Extensions are stored as typed, only trimmed. No leading dot is added or removed and
        ' case is unchanged.
        If txExtension.Text.Trim = "" Then Exit Sub
        lstDownloadExtensions.Items.Add(txExtension.Text.Trim)
        SaveExtensions()
        txExtension.Text = ""
    End Sub

    ' Removes the selected extensions.
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX3.Click
        For Each entry As ListViewItem In lstDownloadExtensions.SelectedItems
            entry.Remove()
        Next
        ' This persists the shortened extension list.
        SaveExtensions()
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        ' Closing raises FormClosed, where the settings are saved.
        Me.Close()
    End Sub

    Private Sub HydraOptions_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' This saves every My.Settings change made in the dialog in one go, whichever way the form
        ' is closed.
        My.Settings.Save()
    End Sub
End Class
