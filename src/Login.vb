' Signs a user in against the accounts in users.xml beside the executable, and on first run adds
' the Admin account and fills its profile folder from Restore.zip. The OK handler decrypts each
' stored pwd with the shared key CurEncText and compares it and the name with the typed text. A
' match sets CurUserName and decides whether the main form's Users button is enabled. When the
' form opens while a user is already current, OK switches users instead: UserExists checks the
' credentials, then loadUser rebuilds HydraMain's bookmarklets, favorites, settings, presets,
' sidebars, tabs and colour scheme from that user's profile files.
Imports DevComponents.DotNetBar

Public Class Login
    ''' <summary>
    ''' Set in Load only when a user name is already current, which sends OK down the switch-user
    ''' path before the plain sign-in.
    ''' </summary>
    Dim loaded As Boolean = False
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' On first run the name starts as Admin and the form can be neither cancelled nor
        ' suppressed, so the admin account has to be created before the browser goes on.
        If HydraMain.FirstRun Then
            txUsername.Text = "Admin"
            btnCancel.Enabled = False
            chkDoNotShowLogin.Enabled = False
        End If

        If CurUserName <> "" Then
            loaded = True
        End If

        ' The password box is emptied on every load, so a previous entry is never reused.
        txPassword.Text = ""

    End Sub

    ' A closed login is disposed, with the links to the message boxes it owned: left to the finalizer at
    ' exit, those boxes lay it out again after its fonts are gone.
    Private Sub Login_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Any exception ends the click with an error message.
        Try

            'SELECT USER

            If loaded = True Then
                ' UserExists sets CurUserName and the Users button itself, so loadUser reads the
                ' profile of the user just matched; this path closes without setting DialogResult
                ' to OK, unlike the sign-in path below.
                If UserExists() = True Then
                    loadUser(CurUserName)
                    Me.Close()

                Else
                    MessageBoxEx.Show(msgUserNotRecognized.Text, "Hydra Browser", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If

            'ADD AN ADMIN USER
            If HydraMain.FirstRun = True Then

                ' The first account must be named exactly Admin; the name is reset so the next OK
                ' press gets past this check.
                If txUsername.Text <> "Admin" Then
                    MessageBoxEx.Show(msgDefineAdminPassword.Text, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txUsername.Text = "Admin"
                    Exit Sub
                End If

                If txPassword.Text = "" Then
                    MessageBoxEx.Show(msgPasswordAdmin.Text, "Hydra Browser", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                ' The account is appended only when users.xml already exists; without the file no
                ' account or profile folder is made here, and the lookup below then finds nobody.
                If System.IO.File.Exists(Application.StartupPath & "\users.xml") = True Then
                    Dim xdom As New Chilkat.Xml
                    xdom.LoadXmlFile(Application.StartupPath & "\users.xml")

                    Dim nuser As Chilkat.Xml
                    nuser = xdom.NewChild("user", "")
                    nuser.NewChild("name", Me.txUsername.Text)
                    ' The password is stored encrypted with CurEncText, and every lookup decrypts
                    ' with the same key, so the key must not change between runs.
                    nuser.NewChild("pwd", mEncryption.Encrypt(Me.txPassword.Text, CurEncText))
                    xdom.AddChildTree(nuser)

                    xdom.SaveXml(Application.StartupPath & "\users.xml")

                    ' The single filter "*.*" extracts every entry of Restore.zip into the new
                    ' profile folder, giving the admin a starting set of profile files.
                    Dim filters(0) As String
                    filters(0) = "*.*"

                    System.IO.Directory.CreateDirectory(Application.StartupPath & "\profiles\" & Me.txUsername.Text)


                    Xceed.Zip.QuickZip.Unzip(Application.StartupPath & "\Restore.zip", Application.StartupPath & "\profiles\" & Me.txUsername.Text & "\", filters)
                End If

            End If
            ' This lookup also runs straight after the first-run account is written, so the new
            ' Admin is matched by the same name and password and signed in.
            Dim UserFound As Boolean = False
            If System.IO.File.Exists(Application.StartupPath & "\users.xml") = True Then


                Dim xDom As New Chilkat.Xml
                xDom.LoadXmlFile(Application.StartupPath & "\users.xml")
                Dim xNode As Chilkat.Xml = xDom.FirstChild()

                ' Walks the top-level user elements in file order; the first whose name and
                ' decrypted password both equal the typed text wins, so a later duplicate is never
                ' reached.
                Do While Not xNode Is Nothing
                    Dim xName As String = xNode.GetChildContent("name")
                    Dim xPwd As String = mEncryption.Decrypt(xNode.GetChildContent("pwd"), CurEncText)

                    If Me.txUsername.Text = xName And Me.txPassword.Text = xPwd Then
                        CurUserName = xName


                        UserFound = True

                        ' Only the account named exactly Admin gets user management; every other
                        ' account has the Users button turned off.
                        If CurUserName = "Admin" Then
                            HydraMain.btnUsers.Enabled = True
                        Else
                            HydraMain.btnUsers.Enabled = False
                        End If


                        ' OK tells the code that showed this dialog that sign-in succeeded, and
                        ' Exit Sub skips the not-recognized message below.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()

                        Exit Sub
                    End If

                    xNode = xNode.NextSibling()
                Loop
            End If

            ' Reached when no entry matched or users.xml is missing.
            If UserFound = False Then
                MessageBoxEx.Show(msgUserNotRecognized.Text, "Hydra Browser", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Else
                Me.Close()
            End If


        Catch ex As Exception
            MessageBoxEx.Show(ex.Message, "Hydra Browser", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close raises FormClosed, which disposes the form.
        Me.Close()

    End Sub


    ''' <summary>
    ''' Everything is read from CurUserName, which UserExists sets before the call. With On Error
    ''' Resume Next a failing step is skipped and the rest still run, so a missing or malformed file
    ''' leaves earlier values in place instead of stopping the switch.
    ''' </summary>
    Private Sub loadUser(ByVal userName As String)
        On Error Resume Next
        Dim curTheme As String

        ' Removes bookmarklet items from the last down to index 1, keeping the first; counting
        ' down keeps the remaining indexes valid as items go.
        For i = HydraMain.btnBookmarklets.SubItems.Count - 1 To 1 Step -1
            HydraMain.btnBookmarklets.SubItems.Remove(i)
        Next
        HydraMain.LoadBookmarklets()
        HydraMain.treefavorites.Nodes.Clear()
        InitializeFavorites(CurUserName)
        HydraMain.InitializeSettings()

        'LOAD PRESETS
        For i = HydraMain.btnPresets.SubItems.Count - 1 To 2 Step -1
            ' Disposes preset items above index 2 before the user's presets are read.
            HydraMain.btnPresets.SubItems(i).Dispose()
        Next

        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = True Then
            Dim xdom As New Chilkat.Xml
            xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

            HydraMain.autologin = xdom.GetChildContent("autologin")
            HydraMain.adblocker = xdom.GetChildContent("adblocker")
            HydraMain.fillforms = xdom.GetChildContent("fillforms")
            HydraMain.loginscreen = xdom.GetChildContent("loginscreen")
            HydraMain.popupblocker = xdom.GetChildContent("popupblocker")
            HydraMain.Homepage = xdom.GetChildContent("home")
            HydraMain.phishingfilter = xdom.GetChildContent("phishingfilter")
            HydraMain.SessionRestore = xdom.GetChildContent("sessionrestore")
            HydraMain.DefaultSearchProvider = xdom.GetChildContent("defaultsearchprovider")
            HydraMain.UseDownloadManager = xdom.GetChildContent("usedownloadmanager")
            HydraMain.hydrausername = xdom.GetChildContent("hydrausername")
            HydraMain.DownloadSavePath = xdom.GetChildContent("downloadsavepath")
            HydraMain.chosentemplate = xdom.GetChildContent("templatechosen")
            HydraMain.RSSTemplate = xdom.GetChildContent("rsstemplate")
            HydraMain.simplified = xdom.GetChildContent("simplified")
            HydraMain.SpeedBrowsing = xdom.GetChildContent("speedbrowsing")
            ' These flags compare with "True" exactly, so any other text, including a missing
            ' element, gives False.
            HydraMain.BG_Images = (xdom.GetChildContent("bg_images") = "True")
            HydraMain.BG_Sounds = (xdom.GetChildContent("bg_sounds") = "True")
            HydraMain.BG_Videos = (xdom.GetChildContent("bg_videos") = "True")

        End If
        ' Check boxes are synced even when Settings.xml is absent, showing whatever
        ' InitializeSettings left in the fields.
        HydraMain.chkUseAutoLogin.Checked = HydraMain.autologin
        HydraMain.chkBlockAds.Checked = HydraMain.adblocker
        HydraMain.chkAutoFill.Checked = HydraMain.fillforms
        HydraMain.chkShowLogin.Checked = HydraMain.loginscreen
        HydraMain.chkBlockPopups.Checked = HydraMain.popupblocker
        HydraMain.chkPhish.Checked = HydraMain.phishingfilter
        HydraMain.chkSimple.Checked = HydraMain.simplified
        HydraMain.chkSpeedBrowsing.Checked = HydraMain.SpeedBrowsing
        HydraMain.chkDownloadImages.Checked = HydraMain.BG_Images
        HydraMain.chkDownloadSounds.Checked = HydraMain.BG_Sounds
        HydraMain.chkDownloadVideos.Checked = HydraMain.BG_Videos


        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml") = True Then
            Dim xdom As New Chilkat.Xml
            xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Presets.xml")

            ' Items from index 4 up are removed; each preset element then becomes a button named
            ' by its name attribute, a category, and, if it has an alias, an entry in
            ' PresetAliases keyed by that name.
            For i = HydraMain.btnPresets.SubItems.Count - 1 To 4 Step -1
                HydraMain.btnPresets.SubItems.RemoveAt(i)
            Next

            Dim dom As Chilkat.Xml = xdom.FirstChild()

            Do While Not dom Is Nothing


                Dim preset As New DevComponents.DotNetBar.ButtonItem
                preset.Text = dom.GetAttrValue("name")
                HydraMain.colCategories.Add(dom.GetAttrValue("name"))
                If dom.GetAttrValue("alias") <> "" Then
                    HydraMain.PresetAliases.Add(preset.Text, dom.GetAttrValue("alias"))
                End If
                HydraMain.btnPresets.SubItems.Add(preset)

                dom = dom.NextSibling()
            Loop
        End If

        ' Every tab but the four built-in sidebars is disposed, counting down so removals don't
        ' shift tabs not yet visited.
        For i = HydraMain.TabControl1.Tabs.Count - 1 To 0 Step -1
            If HydraMain.TabControl1.Tabs(i).Text = "RSS" OrElse HydraMain.TabControl1.Tabs(i).Text = "Favorites" OrElse HydraMain.TabControl1.Tabs(i).Text = "Radio" OrElse HydraMain.TabControl1.Tabs(i).Text = "History" Then
            Else
                HydraMain.TabControl1.Tabs(i).Dispose()

            End If
        Next

        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml") = True Then
            Dim xdom As New Chilkat.Xml
            xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Tabs.xml")
            Dim dom As Chilkat.Xml = xdom.FirstChild()
            Do While Not dom Is Nothing
                Dim pagePath As String = dom.Content
                Dim pageName As String = dom.GetAttrValue("title")


                ' Built-in names are skipped because those tabs were kept above; other entries are
                ' recreated with the element content as path and the title attribute as name.
                If pagePath = "RSS" Or pagePath = "Favorites" Or pagePath = "History" Or pagePath = "Radio" Then
                Else
                    HydraMain.CreateSidebar(pagePath, pageName)
                End If


                dom = dom.NextSibling

            Loop


        End If

        ' All open pages go before the session is restored, so the previous user's pages never
        ' stay open.
        For Each Form As Form In HydraMain.MdiChildren
            Form.Close()
            ' Mono ignores Close on a form disabled by this modal dialog; Dispose removes the page.
            Form.Dispose()
        Next

        ' With SessionRestore on, each element's content in Session.xml opens as a tab; if the
        ' file is missing no page opens. Otherwise the default preset loads.
        If HydraMain.SessionRestore = True Then
            If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml") = True Then
                Dim xdom As New Chilkat.Xml
                xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Session.xml")
                Dim dom As Chilkat.Xml = xdom.FirstChild()
                Do While Not dom Is Nothing
                    Dim pagePath As String = dom.Content


                    HydraMain.CreateNewTab(pagePath)

                    dom = dom.NextSibling


                Loop

            End If


        Else
            HydraMain.LoadDefaultPreset()
        End If

        ' Per-user lists are emptied so nothing from the previous user carries over.
        HydraMain.LastActiveTab.Clear()
        HydraMain.TempPopups.Clear()
        HydraMain.Clips.Clear()

        ' Black is kept only when Settings.xml is absent; when the file exists but has no style
        ' element the value read is empty, which falls to Case Else.
        curTheme = "Black"

        If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = True Then
            Dim xdom As New Chilkat.Xml
            xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")

            curTheme = xdom.GetChildContent("style")


        End If

        Select Case curTheme
            Case "Black"
                HydraMain.ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
                HydraMain.buttonStyleOffice2007Black.Checked = True

            Case "Blue"

                HydraMain.ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
                HydraMain.buttonStyleOffice2007Blue.Checked = True

            Case "Silver"

                HydraMain.ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
                HydraMain.buttonStyleOffice2007Silver.Checked = True

            ' Any other style builds a custom scheme from setcolor, read as a signed ARGB integer:
            ' "-16776961" is 0xFF0000FF, opaque blue. Without Settings.xml baseColor stays the
            ' empty Color.
            Case Else

                'STYLE

                Dim baseColor As System.Drawing.Color
                baseColor = Nothing
                If System.IO.File.Exists(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml") = True Then
                    Dim xdom As New Chilkat.Xml
                    xdom.LoadXmlFile(Application.StartupPath & "\profiles\" & CurUserName & "\Settings.xml")
                    Dim baseColorStr As String = xdom.GetChildContent("setcolor")
                    baseColor = Color.FromArgb(CInt(baseColorStr))
                End If


                DevComponents.DotNetBar.RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(HydraMain, HydraMain.m_BaseColorScheme, baseColor)


        End Select
    End Sub

    ''' <summary>
    ''' Runs the same name and password lookup as OK but only reports the result, setting
    ''' CurUserName and the Users button on a match. Any exception, such as an unreadable file or a
    ''' failed decrypt, counts as no match.
    ''' </summary>
    Private Function UserExists() As Boolean
        Try
            If System.IO.File.Exists(Application.StartupPath & "\users.xml") = True Then
                Dim xdom As New Chilkat.Xml
                xdom.LoadXmlFile(Application.StartupPath & "\users.xml")
                Dim xNode As Chilkat.Xml = xdom.FirstChild()

                Do While Not xNode Is Nothing
                    Dim xName As String = xNode.GetChildContent("name")
                    Dim xPwd As String = mEncryption.Decrypt(xNode.GetChildContent("pwd"), CurEncText)

                    If txUsername.Text = xName And txPassword.Text = xPwd Then
                        CurUserName = txUsername.Text
                        If CurUserName = "Admin" Then
                            HydraMain.btnUsers.Enabled = True
                        Else
                            HydraMain.btnUsers.Enabled = False
                        End If
                        Return True
                    End If
                    xNode = xNode.NextSibling()
                Loop

            End If

            Return False


        Catch ex As Exception
            Return False

        End Try


    End Function


    Private Sub chkDoNotShowLogin_CheckedChangedEx(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.Controls.CheckBoxXChangeEventArgs) Handles chkDoNotShowLogin.CheckedChangedEx
        ' The setting is stored inverted: ticking the box saves LoginScreen as False.
        My.Settings.LoginScreen = Not chkDoNotShowLogin.Checked
    End Sub
End Class
