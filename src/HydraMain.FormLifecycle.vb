' Manages the main MDI window of a tabbed web browser: it opens browser, RSS and document child
' windows, restores and saves window placement and security flags in the current user's registry
' hive, and on close runs the chosen cleanup steps and writes session files into the user's
' profile folder. Load runs first: it reads the saved placement, settles the first-run flag and
' shows the login dialog. Every profile path is built from Application.StartupPath, "profiles" and
' CurUserName, so Load falls back to "Guest" when login leaves the name empty. The address-bar
' handler resolves typed text through PresetAliases and urlAliases before it navigates or opens a
' tab. Most methods swallow exceptions, so a failed step ends quietly.
Imports System
Imports System.IO
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports Chilkat


Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Address that CreateNewDocument loads into each new browser child.
    ''' </summary>
    Friend Homepage As String
    ''' <summary>
    ''' Chosen on close: True rewrites Tabs.xml from the open tabs, False rewrites an existing
    ''' Session.xml instead.
    ''' </summary>
    Friend SessionRestore As Boolean
    ''' <summary>
    ''' Set during Load: True when the Settings key held no FirstRun value of 1, and then the login
    ''' dialog is shown without checking the LoginScreen setting.
    ''' </summary>
    Public FirstRun As Boolean
    ''' <summary>
    ''' Set True in Load and cleared when a command-line URL is opened there as a tab.
    ''' </summary>
    Dim loading As Boolean
    ''' <summary>
    ''' Maps text typed in the address box to a preset name, which is looked up in Presets.xml to
    ''' open a group of tabs.
    ''' </summary>
    Public PresetAliases As New Collection
    ''' <summary>
    ''' Maps text typed in the address box to the URL that is navigated in its place.
    ''' </summary>
    Public urlAliases As New Collection
    Public ClosingHydra As Boolean
    ''' <summary>
    ''' Filled by LoadBookmarklets with each bookmarklet's script, keyed by the URL listed for it.
    ''' </summary>
    Public BookCollection As New Collection
    ''' <summary>
    ''' Browser child last targeted by the address box or a bookmarklet click.
    ''' </summary>
    Friend activeDoc As frmBrowser
    ''' <summary>
    ''' Each flag is written as a value under the Security registry key when the window closes.
    ''' </summary>
    Friend DisableActiveX, DisableFrames, DisableBehaviors, DisableScripts, DisableJava, DisableClientPull As Byte

    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ribbonControl1 As DevComponents.DotNetBar.RibbonControl


#Region "New Forms"
    ''' <summary>
    ''' Opens a browser child at Homepage. Setting Minimized and then Maximized before Show makes
    ''' the child open maximized inside the MDI area. Navigation starts only after the child is
    ''' shown.
    ''' </summary>
    Private Sub CreateNewDocument()
        Try
            Dim Child As New frmBrowser
            Child.MdiParent = Me
            Child.WindowState = FormWindowState.Minimized
            Child.WindowState = FormWindowState.Maximized
            Child.Show()
            Child.Update()
            Child.wb.Navigate2(Homepage)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens a browser child at the given URL. IsMdiContainer is set first so the form can hold the
    ''' child even if that was not already so. The DoEvents calls let pending window messages run
    ''' before and after the child is attached. This is the path used by the command line, the
    ''' address box and presets.
    ''' </summary>
    Friend Sub CreateNewTab(ByVal url As String)
        Try
            Dim Child As New frmBrowser
            Me.IsMdiContainer = True
            Child.MdiParent = Me
            System.Windows.Forms.Application.DoEvents()
            Child.WindowState = FormWindowState.Minimized
            Child.WindowState = FormWindowState.Maximized
            ' Navigation starts before Show here, while CreateNewDocument starts it after Show.
            Child.wb.Navigate2(url)
            Child.Show()
            Child.Update()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Attaches a browser child that the caller has already built; no navigation happens here, so
    ''' the caller must start its own.
    ''' </summary>
    Friend Sub CreateNewBrowser(ByVal frm As frmBrowser)
        Try
            System.Windows.Forms.Application.DoEvents()
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Minimized
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            frm.Update()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same attach-and-maximize steps for an RSS child, without the DoEvents calls.
    ''' </summary>
    Friend Sub CreateNewRSSFeed(ByVal frm As frmRSS)
        Try
            frm.MdiParent = Me
            frm.WindowState = FormWindowState.Minimized
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            frm.Update()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Enable Stuff"
    ''' <summary>
    ''' Save As and Print are enabled whenever any child is active, whatever its type.
    ''' </summary>
    Private Sub EnableFileItems()
        Try

            If Me.ActiveMdiChild Is Nothing Then
                buttonFileSaveAs.Enabled = False
                buttonPrint.Enabled = False
            Else
                buttonFileSaveAs.Enabled = True
                buttonPrint.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
#Region "Form Events"

    ''' <summary>
    ''' Each time the main window loses activation a MemoryHelper is made and ReduceMemory is
    ''' called; On Error Resume Next ignores any failure.
    ''' </summary>
    Private Sub HydraMain_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        On Error Resume Next
        Dim memory As New MemoryHelper
        memory.ReduceMemory()
    End Sub

    ''' <summary>
    ''' Runs in this order: RSS timer, cleanup, session files, ribbon layout, gallery deletion list,
    ''' window placement, security flags. Because registry writes come after the session block, its
    ''' inner catch lets them still run.
    ''' </summary>
    Private Sub HydraMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cleaner and session steps have their own Catch, so a failure there still lets the
        ' window state and security options be saved.
        Try
            ClosingHydra = True
            ' The RSS timer is stopped first so it cannot fire while files are being cleaned or
            ' rewritten.
            timRSS.Stop()
            Try
            ' The cleaner form is used only for its deletion methods. Each one runs only if its
            ' own setting is True, and the form is disposed afterwards.
            Dim cleaner As New frmCleaner
            notIcon.Dispose()
            ' Mono's NotifyIcon does not join the container it is given, so the video downloader's
            ' icon is not disposed with its form; left to the finalizer after the message loop has
            ' ended, its removal from the tray hangs or ends in a fatal error.
            If DownloaderRunning Then RapidVideo.NotifyIcon1.Dispose()
            If My.Settings.DeleteCache = True Then
                cleaner.DelIECache()
            End If
            If My.Settings.DeleteCookies = True Then
                cleaner.DelCookies()
            End If
            If My.Settings.DeleteHistory = True Then
                cleaner.Delhistory()
            End If
            If My.Settings.DeleteTempFiles = True Then
                cleaner.Deltemp()
            End If
            If My.Settings.DeleteTypedURLS = True Then
                cleaner.Deltypedurls()
            End If
            cleaner.Dispose()
            ' With SessionRestore off, a new empty Chilkat.Xml is saved over an existing
            ' Session.xml, replacing its earlier contents. If the file does not exist, nothing is
            ' written.
            If SessionRestore = False Then
                Dim Session As New Chilkat.Xml
                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml") Then

                    Session.SaveXml((Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml"))
                    Session.Dispose()
                End If
            End If
            If SessionRestore = True Then
                Dim tabSession As New Chilkat.Xml
                Dim tabs As Chilkat.Xml
                ' Tabs.xml is rebuilt only if it already exists. Each top-level node is cleared
                ' and the emptied document is saved back before the new list is written.
                If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml") Then
                    Dim killtabs As New Chilkat.Xml
                    killtabs.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml")
                    tabs = killtabs.FirstChild

                    Do Until tabs Is Nothing
                        tabs.Clear()
                        tabs = tabs.NextSibling
                    Loop
                    If Not tabs Is Nothing Then
                        tabs.Dispose()
                    End If
                    killtabs.SaveXml(Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml")
                    killtabs.Dispose()

                    Dim tabItem As TabItem
                    ' Each tab becomes a "tab" node that holds its attached control's Tag, with a
                    ' title attribute taken from the tab text. The file is saved after each tab,
                    ' so with no tabs the cleared version stays on disk.
                    For Each tabItem In Me.TabControl1.Tabs


                        tabSession.NewChild("tab", tabItem.AttachedControl.Tag).AddAttribute("title", tabItem.Text)
                        tabSession.SaveXml((Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml"))
                    Next
                End If
                tabSession.Dispose()
            End If
            Catch
            End Try
            Dim stateKey As RegistryKey
            Dim ribbonKey As RegistryKey
            Dim securityKey As RegistryKey

            ' The Quick Access Toolbar layout is written only when the ribbon reports that it
            ' changed.
            If ribbonControl1.QatLayoutChanged = True Then

                ribbonKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Ribbon")
                Try
                    ribbonKey.SetValue("RibbonLayout", ribbonControl1.QatLayout)
                Finally
                    ribbonKey.Close()
                End Try

            End If
            ' Pending gallery deletions go to Gallery\FilesToDelete.txt. An empty string writes
            ' nothing, so any older file stays as it was.
            If My.Application.GalleryfilesToDelete <> "" Then
                File.WriteAllText(Application.StartupPath & "\profiles\" & CurUserName & "\Gallery\FilesToDelete.txt", My.Application.GalleryfilesToDelete)
            End If
            stateKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\State")
            Try
                ' When maximized, zeros are stored for the bounds. Load reads the bounds only when
                ' the saved state is not "Maximized", so the zeros are never applied.
                If Me.WindowState = FormWindowState.Maximized Then
                    stateKey.SetValue("WindowState", "Maximized")
                    stateKey.SetValue("Top", 0)
                    stateKey.SetValue("Left", 0)
                    stateKey.SetValue("Height", 0)
                    stateKey.SetValue("Width", 0)
                Else
                    stateKey.SetValue("WindowState", "Restored")
                    stateKey.SetValue("Top", Me.Top)
                    stateKey.SetValue("Left", Me.Left)
                    stateKey.SetValue("Height", Me.Height)
                    stateKey.SetValue("Width", Me.Width)
                End If
            Finally
                stateKey.Close()
            End Try
            securityKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Security")
            Try
                securityKey.SetValue("DisableActiveX", DisableActiveX)
                securityKey.SetValue("DisableFrames", DisableFrames)
                securityKey.SetValue("DisableBehaviors", DisableBehaviors)
                securityKey.SetValue("DisableScripts", DisableScripts)
                securityKey.SetValue("DisableJava", DisableJava)
                securityKey.SetValue("DisableClientPull", DisableClientPull)
                ' Stored from the checkbox's Boolean Checked value, unlike the Byte flags above
                ' it.
                securityKey.SetValue("NotStoreSearchItems", chkDontStoreSearchItems.Checked)
            Finally
                securityKey.Close()
            End Try
        Catch

        End Try
    End Sub
#End Region

#Region "MDI Methods"
    ''' <summary>
    ''' Forwards activation to frmBrowser.FormActivated. RSS children and other child types are
    ''' ignored.
    ''' </summary>
    Private Sub hydramain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        Try
            If Me.ActiveMdiChild Is Nothing Then
                Exit Sub
            End If
            If TypeOf Me.ActiveMdiChild Is frmRSS Then
                Exit Sub
            End If
            If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                CType(Me.ActiveMdiChild, frmBrowser).FormActivated()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With no argument, the open dialog is shown. FileName is cleared first so that cancelling
    ''' leaves "" instead of an earlier choice, and "" ends the method. The child is shown before
    ''' OpenFile loads its content.
    ''' </summary>
    Private Sub OpenDocument(Optional ByVal fileName As String = "")
        Try
            If fileName = "" Then
                openFileDialog1.FileName = ""
                openFileDialog1.ShowDialog()
                fileName = openFileDialog1.FileName
            End If
            If fileName = "" Then Exit Sub

            Dim child As New frmDocument
            child.Text = fileName
            child.MdiParent = Me
            child.Show()
            child.OpenFile(fileName)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the browser control's own Save As dialog for the active child. If that child is not a
    ''' frmBrowser, CType throws and the catch ends the call.
    ''' </summary>
    Public Sub SaveDocument()
        Try
            If Me.ActiveMdiChild Is Nothing Then
                Exit Sub
            End If

            Dim activeDocument As frmBrowser = _
            CType(Me.ActiveMdiChild, frmBrowser)
            If activeDocument Is Nothing Then
                Exit Sub
            End If
            activeDocument.wb.ShowSaveAsDialog()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks for a name only when the document has none. If the dialog is cancelled while
    ''' saveFileDialog1.FileName still holds an earlier name, neither branch sets doc.FileName, so
    ''' it stays "" and nothing is saved.
    ''' </summary>
    Public Sub SaveDocument(ByVal doc As frmDocument)
        Try
            Dim result As DialogResult
            If doc.FileName = "" Then
                result = saveFileDialog1.ShowDialog()
                If saveFileDialog1.FileName = "" Then
                    Exit Sub
                ElseIf result = DialogResult.OK Then
                    doc.FileName = saveFileDialog1.FileName
                End If
            End If
            If doc.FileName <> "" Then
                doc.SaveFile()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Children tagged "RSS" and unchanged documents are skipped, and unnamed documents go through
    ''' SaveDocument(doc). Named ones get a dialog with a cleared name, so cancelling returns "" and
    ''' nothing is saved.
    ''' </summary>
    Private Sub SaveDocumentAs()
        Try
            If Me.ActiveMdiChild Is Nothing Then
                Exit Sub
            End If
            If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub

            Dim activeDocument As frmDocument = _
            CType(Me.ActiveMdiChild, frmDocument)
            If activeDocument Is Nothing Then
                Exit Sub
            End If
            If activeDocument.DocumentChanged = False Then
                Exit Sub
            End If
            If activeDocument.FileName = "" Then
                SaveDocument(activeDocument)
                Exit Sub
            End If
            saveFileDialog1.FileName = ""
            saveFileDialog1.ShowDialog()
            If saveFileDialog1.FileName = "" Then
                Exit Sub
            Else
                activeDocument.FileName = saveFileDialog1.FileName
            End If

            activeDocument.SaveFile()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs in this order: window placement, RSS timer, first-run flags, user-agent entry, ribbon
    ''' and tab setup, hiding the splash, login, then the Guest fallback.
    ''' </summary>
    Private Sub hydramain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim settingsKey, stateKey As RegistryKey
            Dim windowstate As String
            Dim intTop, intLeft, intHeight, intWidth As Integer
            Try
                ' A missing State key means maximized. The bounds are stored numbers read back as
                ' strings and converted on assignment, so a missing value gives "" and fails to
                ' convert. The inner catch then leaves the default bounds in place.
                stateKey = Registry.CurrentUser.OpenSubKey("Software\Hydra\State")
                If Not stateKey Is Nothing Then
                    windowstate = stateKey.GetValue("WindowState", "").ToString
                    If windowstate = "Maximized" Then
                        Me.WindowState = FormWindowState.Maximized
                    Else
                        intTop = stateKey.GetValue("Top", "").ToString
                        intLeft = stateKey.GetValue("Left", "").ToString
                        intHeight = stateKey.GetValue("Height", "").ToString
                        intWidth = stateKey.GetValue("Width", "").ToString
                        Me.Left = intLeft
                        Me.Top = intTop
                        Me.Width = intWidth
                        Me.Height = intHeight
                    End If
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
                stateKey.Close()
            Catch ex As Exception

            End Try
            CurEncText = "Hydra"
            timRSS.Start()
            Try

                ' A FirstRun value of "1" at the root of HKCU is moved into
                ' Software\Hydra\Settings and the root value is reset to "". For example, root "1"
                ' becomes Settings "1", ranonce reads 1 below and FirstRun ends False.
                If My.Computer.Registry.CurrentUser.GetValue("FirstRun") = "1" Then
                    Dim regKeyA0 As RegistryKey
                    regKeyA0 = Registry.CurrentUser.CreateSubKey("Software\Hydra\Settings")
                    Try
                        regKeyA0.SetValue("FirstRun", "1")
                    Finally
                        regKeyA0.Close()
                    End Try
                    My.Computer.Registry.CurrentUser.SetValue("FirstRun", "", Global.Microsoft.Win32.RegistryValueKind.String)
                End If
            Catch ex As Exception

            End Try
            settingsKey = Registry.CurrentUser.CreateSubKey("Software\Hydra\Settings")
            Try
                ' An absent value uses the default "0", so FirstRun becomes True and 1 is stored,
                ' and the next start is not a first run.
                Dim ranonce As Integer = settingsKey.GetValue("FirstRun", "0")
                If ranonce <> 1 Then
                    FirstRun = True
                    settingsKey.SetValue("FirstRun", "1")
                Else
                    FirstRun = False
                End If
            Finally
                settingsKey.Close()
            End Try
            Try

                ' Adds an entry under Internet Settings' User Agent\Post Platform key, the
                ' per-user list of extra user-agent tokens.
                My.Computer.Registry.SetValue( _
                    "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings\User Agent\Post Platform", _
                    "Hydra Browser", _
                    "Hydra")
            Catch ex As Exception


            End Try
            loading = True
            ' Linking the tab strip to this form makes each MDI child appear as a tab.
            tabStrip1.MdiForm = Me
            ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black

            Xceed.Ftp.Licenser.LicenseKey = "YOUR-XCEED-FTP-LICENSE-KEY"
            Xceed.Zip.Licenser.LicenseKey = "YOUR-XCEED-ZIP-LICENSE-KEY"
            ' The splash form is hidden rather than closed, found by type among the open forms.
            For Each myform As Form In My.Application.OpenForms
                If TypeOf myform Is HydraSplash Then
                    myform.Visible = False
                End If
            Next
            ' On a first run the login dialog is always shown. Otherwise it appears only when
            ' LoginScreen is set, and a command-line URL is opened as a tab before it. With
            ' LoginScreen off, the command-line argument is not opened here.
            If FirstRun = True Then
                Login.ShowDialog()
            Else
                If My.Settings.LoginScreen = True Then
                    If My.Application.CommandLineArgs.Count > 0 Then
                        Dim myUrl As String = My.Application.CommandLineArgs.Item(0).ToString
                        CreateNewTab(myUrl)
                        loading = False
                    End If
                    Login.ShowDialog()
                End If
            End If
            ' If login left no user name, CurUser is set to 2 and the name to "Guest", so the
            ' profile paths still resolve.
            If CurUserName = "" Then
                CurUser = 2
                CurUserName = "Guest"
            End If
            ' Stops WinForms from throwing when controls are used from threads other than the one
            ' that created them; this applies to the whole process.
            System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Takes the sender's Tag as another profile folder and copies its Presets.xml, MyFavorites.xml
    ''' and favicons into the current profile, overwriting existing copies. There is no catch, so a
    ''' failed copy reaches the caller.
    ''' </summary>
    Private Sub LoadProfile(ByVal sender As Object, ByVal e As System.EventArgs)
        If My.Computer.FileSystem.FileExists(sender.tag & "\Presets.xml") Then
            My.Computer.FileSystem.CopyFile(sender.tag & "\Presets.xml", Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml", True)
        End If
        If My.Computer.FileSystem.FileExists(sender.tag & "\MyFavorites.xml") Then
            My.Computer.FileSystem.CopyFile(sender.tag & "\MyFavorites.xml", Application.StartupPath & "\profiles\" & CurUserName & "\MyFavorites.xml", True)
        End If
        If My.Computer.FileSystem.DirectoryExists(sender.tag & "\favicons") Then
            My.Computer.FileSystem.CopyDirectory(sender.tag & "\favicons", Application.StartupPath & "\profiles\" & CurUserName & "\favicons", True)
        End If
    End Sub
    Private Sub mdiClientRemove(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs)
    End Sub
    Public Sub ReadSettings()
    End Sub
    ''' <summary>
    ''' Expects root children as categories with a name attribute. Each category child is a
    ''' bookmarklet with a title attribute, a script child and an optional urls child that lists
    ''' URLs. Each bookmarklet becomes a ButtonItem under its category, with the script kept in Tag
    ''' for BookmarkletClick.
    ''' </summary>
    Public Sub LoadBookmarklets()
        Try
            If IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml") Then
                Dim Bookmarklets As New Chilkat.Xml
                Dim Bookmarklet As Chilkat.Xml

                Bookmarklets.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\bookmarklets.xml")
                Bookmarklet = Bookmarklets.FirstChild

                Do Until Bookmarklet Is Nothing
                    Dim Category As New ButtonItem
                    Category.Text = Bookmarklet.GetAttrValue("name")
                    btnBookmarklets.SubItems.Add(Category)
                    Dim Bookmark As Chilkat.Xml
                    Bookmark = Bookmarklet.FirstChild
                    Do Until Bookmark Is Nothing
                        Dim Title, Url, Script As String
                        Title = Bookmark.GetAttrValue("title")
                        Dim BookmarkletItem As New ButtonItem
                        BookmarkletItem.Text = Title
                        Title = Nothing
                        Script = Bookmark.GetChildContent("script")
                        BookmarkletItem.Tag = Script
                        AddHandler BookmarkletItem.Click, AddressOf BookmarkletClick
                        Category.SubItems.Add(BookmarkletItem)
                        Dim myUrls As New Chilkat.Xml
                        myUrls = Bookmark.GetChildWithTag("urls")
                        If Not myUrls Is Nothing Then
                            Dim myUrl As Chilkat.Xml
                            myUrl = myUrls.FirstChild
                            Do Until myUrl Is Nothing
                                Url = myUrl.Content
                                ' The script is registered under each listed URL. A URL that is
                                ' already present makes Collection.Add throw, and the catch then
                                ' ends loading, so the remaining bookmarklets are not added.
                                BookCollection.Add(Script, Url, Nothing, Nothing)
                                myUrl = myUrl.NextSibling
                            Loop
                            If Not myUrl Is Nothing Then
                                myUrl.Dispose()
                            End If
                        End If
                        If Not myUrls Is Nothing Then
                            myUrls.Dispose()
                        End If
                        Bookmark = Bookmark.NextSibling
                    Loop
                    Bookmarklet = Bookmarklet.NextSibling
                Loop
                If Not Bookmarklet Is Nothing Then
                    Bookmarklet.Dispose()
                End If
                Bookmarklets.Dispose()
            End If
        Catch
            Exit Sub

        End Try
    End Sub
    ''' <summary>
    ''' Passes the clicked item's script string to the active browser's Navigate2. With no active
    ''' child, reading Tag throws and the click is ignored, and a child of another type fails the
    ''' CType the same way.
    ''' </summary>
    Friend Sub BookmarkletClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.ActiveMdiChild.Tag = "RSS" Then Exit Sub
            activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
            If Not activeDoc Is Nothing Then activeDoc.wb.Navigate2(sender.Tag)
        Catch
        End Try
    End Sub

    Private Sub ComboSelectedValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                If My.Computer.Keyboard.CtrlKeyDown Then
                    If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                        activeDoc.wb.Navigate2("www." & txAddress.ComboBoxEx.Text & ".com")
                        activeDoc.Focus()
                    Else
                        CreateNewTab("www." & txAddress.ComboBoxEx.Text & ".com")
                    End If
                Else
                    Dim returnedstring As String = ""
                    ' Presets are checked before URL aliases. The preset name is found as a preset
                    ' node with a matching name attribute, each child's url content opens its own
                    ' tab, and the method returns without touching the active browser.
                    If PresetAliases.Contains(txAddress.ComboBoxEx.Text) Then

                        Dim preset As String = PresetAliases.Item(txAddress.ComboBoxEx.Text)
                        If File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") Then
                            Dim PresetsList As New Chilkat.Xml
                            PresetsList.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")
                            Dim myPreset As Chilkat.Xml
                            myPreset = PresetsList.SearchForAttribute(Nothing, "preset", "name", preset)
                            If Not myPreset Is Nothing Then
                                Dim myNode As New Chilkat.Xml
                                myNode = myPreset.FirstChild
                                Do Until myNode Is Nothing
                                    Dim myUrl As String = myNode.GetChildContent("url")
                                    CreateNewTab(myUrl)
                                    myNode = myNode.NextSibling
                                Loop
                            End If
                            myPreset.Dispose()
                            PresetsList.Dispose()
                        End If
                        Exit Sub
                    ElseIf urlAliases.Contains(txAddress.ComboBoxEx.Text) Then
                        returnedstring = urlAliases.Item(txAddress.ComboBoxEx.Text)
                    End If
                    ' An empty returnedstring means no alias matched, so the typed text is used as
                    ' it is. A browser child loads it in place; otherwise a new tab is opened.
                    If TypeOf Me.ActiveMdiChild Is frmBrowser Then
                        activeDoc = CType(Me.ActiveMdiChild, frmBrowser)
                        If Not activeDoc Is Nothing Then
                            If returnedstring = "" Then
                                activeDoc.wb.Navigate2(txAddress.ComboBoxEx.Text)
                                activeDoc.Focus()
                            Else
                                activeDoc.wb.Navigate2(returnedstring)
                                activeDoc.Focus()
                            End If
                        Else
                            If returnedstring = "" Then
                                CreateNewTab(txAddress.ComboBoxEx.Text)
                            Else
                                CreateNewTab(returnedstring)
                            End If
                        End If

                    Else
                        If returnedstring = "" Then
                            CreateNewTab(txAddress.ComboBoxEx.Text)
                        Else
                            CreateNewTab(returnedstring)
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
