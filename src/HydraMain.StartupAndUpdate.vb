Imports WMPLib
Imports Microsoft.Win32
Imports Xceed.Ftp
Imports Xceed.FileSystem
Imports DevComponents.DotNetBar

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Runs when the form is first shown and builds the window's state from the registry and from
    ''' files under the current user's profile folder. Because of On Error Resume Next, a statement
    ''' that raises an error is skipped and execution goes on with the next one. A missing or
    ''' malformed setting therefore leaves its variable or control as it was, and startup does not
    ''' stop.
    ''' </summary>
    Private Sub hydramain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        On Error Resume Next

        'Initialize this early so that the browser always has it
        notIcon.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        notIcon.BalloonTipTitle = "Hydra Browser"
        notIcon.BalloonTipIcon = ToolTipIcon.Info
        notIcon.ContextMenu = Me.ContextMenu

        ' The MdiClient hosts the MDI child windows. Both adding and removing a child go to
        ' MdiClientControlAddRemove, and removal also goes to mdiClientRemove.
        For Each c As Control In Me.Controls
            If TypeOf c Is MdiClient Then
                AddHandler c.ControlAdded, AddressOf MdiClientControlAddRemove
                AddHandler c.ControlRemoved, AddressOf MdiClientControlAddRemove
                AddHandler c.ControlRemoved, AddressOf mdiClientRemove
            End If
        Next

        With txAddress

            ' The address box takes its item images from imgSites. KeyUp, not a selection event,
            ' drives ComboSelectedValueChanged, and autocomplete draws on every URL source the
            ' system keeps.
            .ComboBoxEx.Images = imgSites
            AddHandler .ComboBoxEx.KeyUp, AddressOf ComboSelectedValueChanged
            .ComboBoxEx.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            .ComboBoxEx.AutoCompleteSource = AutoCompleteSource.AllUrl
            .ComboBoxEx.AllowDrop = True
            .ComboBoxEx.MaxDropDownItems = 50

        End With


        With txSearchBox

            AddHandler .ComboBoxEx.KeyUp, AddressOf ComboSelectedValueChanged1

        End With

        AddHandler barTools.ItemClick, AddressOf ribbonBar1_ItemClick

        LoadStations()

        ' Each loader thread is started and then joined at once, so the form thread blocks until
        ' it ends and the loaders run one after another. The ad and popup filter checks below read
        ' the flags as they stand after these loaders. Settings.xml is parsed only later, so its
        ' adblocker and popupblocker values do not decide whether the filters load here.
        Dim readset As New Threading.Thread(AddressOf ReadSettings)
        readset.Start()
        readset.Join()

        Dim bmtLoader As New Threading.Thread(AddressOf LoadBookmarklets)
        bmtLoader.Start()
        bmtLoader.Join()

        If adblocker = True Then
            Dim adsFilterLoader As New Threading.Thread(AddressOf LoadAdsFilter)
            adsFilterLoader.Start()
            adsFilterLoader.Join()
        End If

        If popupblocker = True Then
            Dim popupsFilterLoader As New Threading.Thread(AddressOf LoadPopupsFilter)
            popupsFilterLoader.Start()
            popupsFilterLoader.Join()
        End If


        ' Each value is the text of a child element of the same name. CBool accepts "True" or
        ' "False" text, and any other text raises an error that is skipped, so the flag keeps its
        ' previous value.
        If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") Then
            Dim xml As New Chilkat.Xml
            xml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
            autologin = CBool(xml.GetChildContent("autologin"))
            adblocker = CBool(xml.GetChildContent("adblocker"))
            fillforms = CBool(xml.GetChildContent("fillforms"))
            loginscreen = CBool(xml.GetChildContent("loginscreen"))
            popupblocker = CBool(xml.GetChildContent("popupblocker"))
            Homepage = xml.GetChildContent("home")
            phishingfilter = CBool(xml.GetChildContent("phishingfilter"))
            SessionRestore = CBool(xml.GetChildContent("sessionrestore"))
            DefaultSearchProvider = xml.GetChildContent("defaultsearchprovider")
            UseGestures = CBool(xml.GetChildContent("usegestures"))
            simplified = CBool(xml.GetChildContent("simplified"))
            SpeedBrowsing = CBool(xml.GetChildContent("speedbrowsing"))
            ' These three flags are true only when the text equals "True". Any other text,
            ' including empty, gives False instead of a conversion error.
            BG_Images = (xml.GetChildContent("bg_images") = "True")
            BG_Sounds = (xml.GetChildContent("bg_sounds") = "True")
            BG_Videos = (xml.GetChildContent("bg_videos") = "True")
            UseDownloadManager = CBool(xml.GetChildContent("usedownloadmanager"))
            hydrausername = xml.GetChildContent("hydrausername")
            DownloadSavePath = xml.GetChildContent("downloadsavepath")

            chosentemplate = xml.GetChildContent("templatechosen")

            RSSTemplate = xml.GetChildContent("rsstemplate")

            xml.Dispose()
        End If

        ' The checkboxes mirror the flags after Settings.xml has been applied. Without the file
        ' they show the values the flags already held.
        chkUseAutoLogin.Checked = autologin
        chkBlockAds.Checked = adblocker
        chkAutoFill.Checked = fillforms
        chkShowLogin.Checked = loginscreen
        chkBlockPopups.Checked = popupblocker
        chkPhish.Checked = phishingfilter
        chkSpeedBrowsing.Checked = SpeedBrowsing
        chkDownloadImages.Checked = BG_Images
        chkDownloadSounds.Checked = BG_Sounds
        chkDownloadVideos.Checked = BG_Videos
        chkSimple.Checked = simplified

        expSplit.Width = My.Settings.SidebarSplitterWidth

        ' A missing security value reads as an empty string because of the "" default passed to
        ' GetValue.
        Dim securitySubKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Hydra\Security")
        If Not securitySubKey Is Nothing Then
            DisableActiveX = securitySubKey.GetValue("DisableActiveX", "").ToString
            DisableFrames = securitySubKey.GetValue("DisableFrames", "").ToString
            DisableBehaviors = securitySubKey.GetValue("DisableBehaviors", "").ToString
            DisableScripts = securitySubKey.GetValue("DisableScripts", "").ToString
            DisableJava = securitySubKey.GetValue("DisableJava", "").ToString
            DisableClientPull = securitySubKey.GetValue("DisableClientPull", "").ToString
            chkDontStoreSearchItems.Checked = CBool(securitySubKey.GetValue("NotStoreSearchItems"))
        End If
        securitySubKey.Close()

        ' Each top-level child of Presets.xml becomes a button under btnPresets, and its name is
        ' added to colCategories. A non-empty alias attribute is stored in PresetAliases under
        ' that name.
        If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Presets.xml") Then

            Dim presetXml As New Chilkat.Xml
            presetXml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Presets.xml")

            Dim xPreset As Chilkat.Xml = presetXml.FirstChild
            While Not xPreset Is Nothing

                Dim xitem As New DevComponents.DotNetBar.ButtonItem
                xitem.Text = xPreset.GetAttrValue("name")
                colCategories.Add(xPreset.GetAttrValue("name"))
                If xPreset.GetAttrValue("alias") <> "" Then
                    PresetAliases.Add(xitem.Text, xPreset.GetAttrValue("alias"))
                End If
                btnPresets.SubItems.Add(xitem)
                xPreset = xPreset.NextSibling
            End While
            xPreset.Dispose()

            presetXml.Dispose()

        End If

        EnableGesturing()

        m_asyncFtpClient = New AsyncFtpClient()

        ' Setting this shared flag to False turns off, for every control in the process, the
        ' exception normally raised when a control is accessed from a thread other than the one
        ' that created it.
        Control.CheckForIllegalCrossThreadCalls = False

        'Add this control as the SynchronizingObject of the 
        'client so events are raised on the same thread as 
        'the form. This safely updates the form and the controls 
        'on the form.	
        m_asyncFtpClient.SynchronizingObject = Me

        ' These run in the same blocking start-and-join way. InitializeSettings rebuilds the login
        ' page list and the search items.
        Dim RSSLoader As New Threading.Thread(AddressOf LoadRSS)
        RSSLoader.Start()
        RSSLoader.Join()

        Dim settingsLoader As New Threading.Thread(AddressOf InitializeSettings)
        settingsLoader.Start()
        settingsLoader.Join()

        InitializeFavorites(CurUserName)

        ' Each child of Tabs.xml holds a sidebar location, with its title in an attribute. The
        ' RSS, Favorites, History and Radio entries are passed over, so they are never recreated
        ' through CreateSidebar from this file.
        If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Tabs.xml") Then
            Dim tabLoadXml As New Chilkat.Xml
            tabLoadXml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Tabs.xml")
            Dim tabsxml As Chilkat.Xml = tabLoadXml.FirstChild
            While Not tabsxml Is Nothing
                Dim sTabLocation As String = tabsxml.Content
                If sTabLocation <> "RSS" And sTabLocation <> "Favorites" And sTabLocation <> "History" And sTabLocation <> "Radio" Then
                    Dim sTabTitle As String = tabsxml.GetAttrValue("title")
                    CreateSidebar(sTabLocation, sTabTitle)
                End If
                tabsxml = tabsxml.NextSibling
            End While
            tabsxml.Dispose()

            tabLoadXml.Dispose()
        End If

        ' With SessionRestore on, every child of Session.xml opens a tab at its text without
        ' asking. With it off, the user is asked only when there are more than one. For example,
        ' three entries bring a prompt: Yes opens three tabs, No opens none. Zero or one entry
        ' runs LoadDefaultPreset instead. If Session.xml is absent, neither path runs.
        If SessionRestore = True Then
            If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Session.xml") Then
                Dim sessionXml As New Chilkat.Xml
                sessionXml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Session.xml")

                Dim xsession As Chilkat.Xml = sessionXml.FirstChild
                While Not xsession Is Nothing
                    Dim surl As String = xsession.Content

                    CreateNewTab(surl)
                    xsession = xsession.NextSibling
                End While
                xsession.Dispose()

                sessionXml.Dispose()
            End If
        Else
            If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Session.xml") Then
                Dim sessionXml As New Chilkat.Xml
                sessionXml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Session.xml")
                Select Case sessionXml.NumChildren
                    Case Is > 1
                        If MessageBoxEx.Show(msgRestoreSession.Text, "Hydra", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim xsession As Chilkat.Xml = sessionXml.FirstChild
                            While Not xsession Is Nothing
                                Dim surl As String = xsession.Content

                                CreateNewTab(surl)
                                xsession = xsession.NextSibling
                            End While
                            xsession.Dispose()

                        End If
                    Case Else
                        LoadDefaultPreset()
                End Select
                sessionXml.Dispose()
            End If
        End If

        Dim dvsubKey As RegistryKey
        ' A stored RibbonLayout string replaces the Quick Access Toolbar layout only when it is
        ' non-empty.
        dvsubKey = Registry.CurrentUser.OpenSubKey("Software\Hydra\Ribbon")
        If Not dvsubKey Is Nothing Then
            Dim sval As String = dvsubKey.GetValue("RibbonLayout", "").ToString
            If Not sval = "" And Not sval Is Nothing Then
                ribbonControl1.QatLayout = sval
            End If
            dvsubKey.Close()
        End If

        'if ribbon layout is empty
        If ribbonControl1.QatLayout = "0" Then
            ribbonControl1.QatLayout = "0,btnAddSiteToFavorites,btnFavorites," & _
            "btnGoHome,btnHydraHome,btnSettings,btnTranslationGoogle"

        End If

        ' These four buttons are offered as frequent commands for the Quick Access Toolbar
        ' customisation menu.
        ribbonControl1.QatFrequentCommands.Add(btnBack)
        ribbonControl1.QatFrequentCommands.Add(btnForward)
        ribbonControl1.QatFrequentCommands.Add(btnRefreshCurrent)
        ribbonControl1.QatFrequentCommands.Add(btnNewTab)

        ' The style defaults to Black, and Settings.xml is read again for it. Any text other than
        ' Black, Blue or Silver, empty included, goes to the custom colour branch.
        Dim style As String = "Black"
        'Also check for the style....!!
        If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") Then
            Dim xml As New Chilkat.Xml
            xml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
            style = xml.GetChildContent("style")

            xml.Dispose()
        End If
        Select Case style
            Case "Black"
                ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
                buttonStyleOffice2007Black.Checked = True
            Case "Blue"
                ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
                buttonStyleOffice2007Blue.Checked = True
            Case "Silver"
                ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
                buttonStyleOffice2007Silver.Checked = True
            Case Else
                ' The setcolor text is converted implicitly to an Integer and read as ARGB, so it
                ' must hold a decimal number. For example, "-16776961" is 0xFF0000FF: opaque, red
                ' 0, green 0, blue 255, so it gives blue. The colour is then applied on top of
                ' m_BaseColorScheme.
                Dim rgb As String

                Dim rcolor As New Drawing.Color
                If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") Then
                    Dim xml As New Chilkat.Xml
                    xml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
                    rgb = xml.GetChildContent("setcolor")
                    rcolor = Color.FromArgb(rgb)

                    xml.Dispose()
                End If

                RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, m_BaseColorScheme, rcolor)
        End Select


        If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml") Then
            Dim xml As New Chilkat.Xml
            xml.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\Settings.xml")
            ' The sidebar's expanded state is restored from the same settings file, and its width
            ' came from My.Settings earlier.
            expSplit.Expanded = CBool(xml.GetChildContent("sidebarexpanded"))
            xml.Dispose()
        End If
        ' Every folder under Extras becomes a submenu of btnLoadProfiles, and every folder inside
        ' it becomes an item whose Tag is that folder's full path. For example, Extras\Work\Mail
        ' gives submenu "Work" with item "Mail", and its icon is loaded from
        ' Extras\Work\Mail\Mail.png if that file exists. Clicking the item calls LoadProfile.
        ' Image.FromFile keeps the png file open while the image is alive.
        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\Extras") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Extras")
        End If
        For Each i As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath + "\Extras")
            Dim btnsubprofile As New DevComponents.DotNetBar.ButtonItem
            Dim profileinfo As New System.IO.DirectoryInfo(i)
            btnsubprofile.Text = profileinfo.Name
            btnLoadProfiles.SubItems.Add(btnsubprofile)
            For Each s As String In My.Computer.FileSystem.GetDirectories(i)
                Dim gadgetInfo As New System.IO.DirectoryInfo(s)
                Dim btnSubGadget As New DevComponents.DotNetBar.ButtonItem
                btnSubGadget.Text = gadgetInfo.Name
                If My.Computer.FileSystem.FileExists(s + "\" + gadgetInfo.Name + ".png") Then
                    btnSubGadget.Image = Drawing.Image.FromFile(s + "\" + gadgetInfo.Name + ".png")
                End If
                btnsubprofile.SubItems.Add(btnSubGadget)
                btnSubGadget.Tag = s
                AddHandler btnSubGadget.Click, AddressOf LoadProfile

            Next
        Next
        'Delete images which were marked for deleting
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\profiles\" + CurUserName + "\Gallery\FilesToDelete.txt") = True Then
            Dim fileList As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\profiles\" + CurUserName + "\Gallery\FilesToDelete.txt")
            Dim lines As String() = fileList.Split("|"c)
            For i As Integer = 0 To lines.Length - 1
                If My.Computer.FileSystem.FileExists(lines(i)) Then
                    My.Computer.FileSystem.DeleteFile(lines(i))
                End If
            Next

            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\profiles\" + CurUserName + "\Gallery\FilesToDelete.txt")
        End If

        LoadGallery()

        ' This overwrites the value that Settings.xml gave this checkbox earlier, so My.Settings
        ' decides what it finally shows.
        chkShowLogin.Checked = My.Settings.LoginScreen

        ' The flag is cleared only after all the controls above have been filled.
        loading = False

        'Check last update check
        Dim RegisterKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Update")
        Dim lastcheck As Date = CDate(RegisterKey.GetValue("LastUpdateCheck"))
        Dim sdate As Double = lastcheck.ToOADate()
        If Date.Today.ToOADate - sdate > 7 Then
            Dim UpdateThread As New Threading.Thread(AddressOf CheckForNewVersion)
            UpdateThread.Start()
            UpdateThread.Join()
        End If

        dvsubKey.Close()
    End Sub

    ''' <summary>
    ''' Today's date is stored before anything else. Even a check that fails later counts as done
    ''' for the next seven days.
    ''' </summary>
    Friend Sub CheckForNewVersion()
        Try
            Dim filepath As String = Application.StartupPath + "\version.txt"
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Update")
            key.SetValue("LastUpdateCheck", Date.Today.ToString)

            'Check if file is Hydra1.exe
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\Hydra1.exe") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\Hydra1.exe")
            End If

            'Get version.txt from the server and check the version number for latest update
            'Check if version_old.txt exists
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\version_old.txt") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\version_old.txt")
            End If

            ' The current version.txt becomes version_old.txt before the new file is downloaded
            ' under the old name. Both are then read and compared as whole numbers.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\version.txt") Then
                My.Computer.FileSystem.RenameFile(Application.StartupPath + "\version.txt", "version_old.txt")
            End If

            Dim wclient As New System.Net.WebClient
            wclient.DownloadFile(My.Settings.UpdateServer & "/version.txt", _
            Application.StartupPath + "\version.txt")

            Dim new_version As String = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\version.txt")
            Dim old_version As String

            'Read version_old.txt if it exists
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\version_old.txt") Then
                old_version = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\version_old.txt")
            Else
                ' With no earlier version file, the old version counts as 0, so any numeric server
                ' version above 0 brings the update prompt.
                old_version = "0"
                System.IO.File.AppendAllText(Application.StartupPath + "\version_old.txt", "1050")
            End If

            ' For example, old text "12" and new "13" bring the prompt. Text that is not a number
            ' raises an error. The catch then leaves the method with the downloaded version.txt in
            ' place.
            If CType(new_version, Integer) > CType(old_version, Integer) Then
                'show message
                If MessageBoxEx.Show(msgPerformUpdate.Text, "Hydra Update", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    'Download Update.zip
                    wclient.DownloadFileAsync(New System.Uri(My.Settings.UpdateServer & "/Updates/Update.zip"), Application.StartupPath + "\Update.zip")
                    AddHandler wclient.DownloadFileCompleted, AddressOf NewVersionDownloaded
                Else
                    'return back the version file
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\version.txt")
                    My.Computer.FileSystem.RenameFile(Application.StartupPath + "\version_old.txt", "version.txt")
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the update zip download ends. An error or a cancelled download returns without
    ''' touching any files.
    ''' </summary>
    Friend Sub NewVersionDownloaded(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Try
            'If Update.zip is downloaded successfully, the unzip it in Temp folder
            If e.Error IsNot Nothing OrElse e.Cancelled Then Exit Sub

            'Create a Temp folder in Application.Path if it doesn exist
            If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\Temp") Then
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Temp")
            Else
                'If Temp folder exists, delete its contents and then create again
                My.Computer.FileSystem.DeleteDirectory(Application.StartupPath + "\Temp", FileIO.DeleteDirectoryOption.DeleteAllContents)
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath + "\Temp")
            End If

            'Move Update.zip to Temp Folder
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "\Update.zip", Application.StartupPath + "\Temp\Update.zip")

            'Unzip all files here
            Dim filename As String = Application.StartupPath + "\Temp\Update.zip"
            Xceed.Zip.QuickZip.Unzip(filename, Application.StartupPath + "\Temp", "*.*")

            'Now, Extract to main folder
            ' An archive without Hydra.exe leaves the program as it is.
            If Not My.Computer.FileSystem.FileExists(Application.StartupPath + "\Temp\Hydra.exe") Then Exit Sub
            'First, rename hydra.exe file in main folder
            My.Computer.FileSystem.RenameFile(Application.StartupPath + "\Hydra.exe", "Hydra1.exe")

            'Move hydra file from temp folder to main folder now
            My.Computer.FileSystem.MoveFile(Application.StartupPath + "\Temp\Hydra.exe", Application.StartupPath + "\Hydra.exe")

            'Delete Update.zip from Temp folder
            My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\Temp\Update.zip")

            'Get all directories in Temp and replace them in the Application folder
            Dim extractList As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(Application.StartupPath + "\Temp")
            For i As Integer = 0 To extractList.Count - 1
                My.Computer.FileSystem.CopyDirectory(extractList.Item(i), Application.StartupPath + "\" + IO.Path.GetFileName(extractList.Item(i)), True)
            Next
            MessageBoxEx.Show(msgUpdateComplete.Text, "Hydra browser", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any failure in these steps is shown to the user, and the files already moved stay
            ' where they are.
            MessageBoxEx.Show(ex.Message, "Hydra Update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Sub InitializeSettings()
        readLoginPages()

        readSearchItems()
    End Sub

    ''' <summary>
    ''' Every file in the profile's Gallery folder ending in ".png" is loaded into imgGallery, keyed
    ''' by its name without the last four characters. For example, "sunset.png" becomes key
    ''' "sunset". EndsWith is case-sensitive here, so "sunset.PNG" is skipped.
    ''' </summary>
    Private Sub LoadGallery()
        'The gallery should be read if folder Gallery exists
        Try
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath + "\profiles\" + CurUserName + "\Gallery") Then

                Dim galleryinfo As New System.IO.DirectoryInfo(Application.StartupPath + "\profiles\" + CurUserName + "\Gallery")
                Dim files As IO.FileInfo() = galleryinfo.GetFiles()
                For i As Integer = 0 To files.Length - 1
                    Dim fl As String = files(i).Name
                    If fl.EndsWith(".png") Then
                        Dim iname As String = fl.Substring(0, fl.Length - 4)
                        Dim img As Bitmap
                        img = New System.Drawing.Bitmap(files(i).FullName)
                        img.Tag = fl.Substring(0, fl.Length - 4)
                        imgGallery.Images.Add(iname, img)
                    End If
                Next

                RibbonBar4.Images = imgGallery
                ' One button is made for every image in imgGallery, not only the ones just added.
                ' Its Tag and tooltip are the image key, and clicking it calls ClickGalleryItem.
                For index As Integer = 0 To imgGallery.Images.Count - 1
                    Dim bt As New DevComponents.DotNetBar.ButtonItem
                    bt.Tag = imgGallery.Images.Keys(index)
                    bt.Tooltip = bt.Tag
                    bt.Image = imgGallery.Images(index)
                    AddHandler bt.Click, AddressOf ClickGalleryItem
                    gallery.SubItems.Add(bt)
                Next
            End If
            ' The layout is recalculated even when the Gallery folder is missing. Any exception
            ' leaves silently, keeping whatever images and buttons were already added.
            RibbonBar4.ResizeItemsToFit = True
            RibbonBar4.RecalcLayout()
            ribbonPanel1.PerformLayout()

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Both logins and loginPages are reset first, so calling this again rebuilds them instead of
    ''' appending to them. Each child of logins.xml with a non-empty starturl is added to the list
    ''' and appended to logins with no separator. For example, a.com and b.com give "a.comb.com".
    ''' </summary>
    Public Sub readLoginPages()
        Try
            Dim xmlpages As New Chilkat.Xml
            logins = ""
            loginPages.Clear()
            If System.IO.File.Exists(Application.StartupPath + "\profiles\" + CurUserName + "\logins.xml") Then
                xmlpages.LoadXmlFile(Application.StartupPath + "\profiles\" + CurUserName + "\logins.xml")
                Dim page As Chilkat.Xml = xmlpages.FirstChild
                While Not page Is Nothing
                    Dim newpage As String = page.GetChildContent("starturl")
                    If Not newpage = "" Then
                        loginPages.Add(newpage)
                        logins = logins & newpage
                    End If
                    page = page.NextSibling
                End While
                page.Dispose()
            End If
            xmlpages.Dispose()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

End Class
