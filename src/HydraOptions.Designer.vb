<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HydraOptions
    Inherits DevComponents.DotNetBar.Office2007Form
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel
        Me.tabGestures = New DevComponents.DotNetBar.TabControlPanel
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel
        Me.tabGeneral = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabSecurity = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabBlocker = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabPopupBlocker = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabDownloadOptions = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabGesture = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.chkSaveSession = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAutoLogins = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkFormsContentSaving = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAutoFillForms = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkClearCache = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkDelTemp = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkDelCookies = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkClearTypedURLs = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkClearHistory = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkPhishingFilter = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkBGImages = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkBGSounds = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkBGVideos = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkBlockAds = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkBlockPopups = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkUseDownloadManager = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkUseGestures = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txAdCriteria = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txAdPopup = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txExtension = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lstBlockAds = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.lstBlockedPopups = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.lstDownloadExtensions = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colAds = New System.Windows.Forms.ColumnHeader
        Me.colPopups = New System.Windows.Forms.ColumnHeader
        Me.colExtensions = New System.Windows.Forms.ColumnHeader
        Me.btnAddBlockedAd = New DevComponents.DotNetBar.ButtonX
        Me.btnRemoveAdFromList = New DevComponents.DotNetBar.ButtonX
        Me.btnAddNewPopup = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.btnAddExtension = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.tabGestures.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Controls.Add(Me.TabControlPanel3)
        Me.TabControl1.Controls.Add(Me.TabControlPanel4)
        Me.TabControl1.Controls.Add(Me.tabGestures)
        Me.TabControl1.Controls.Add(Me.TabControlPanel6)
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(484, 330)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Tabs.Add(Me.tabGeneral)
        Me.TabControl1.Tabs.Add(Me.tabSecurity)
        Me.TabControl1.Tabs.Add(Me.tabBlocker)
        Me.TabControl1.Tabs.Add(Me.tabPopupBlocker)
        Me.TabControl1.Tabs.Add(Me.tabDownloadOptions)
        Me.TabControl1.Tabs.Add(Me.tabGesture)
        Me.TabControl1.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.chkSaveSession)
        Me.TabControlPanel1.Controls.Add(Me.chkAutoLogins)
        Me.TabControlPanel1.Controls.Add(Me.chkFormsContentSaving)
        Me.TabControlPanel1.Controls.Add(Me.chkAutoFillForms)
        Me.TabControlPanel1.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(484, 304)
        Me.TabControlPanel1.TabItem = Me.tabGeneral
        '
        'tabGeneral
        '
        Me.tabGeneral.AttachedControl = Me.TabControlPanel1
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Text = "General"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.chkPhishingFilter)
        Me.TabControlPanel2.Controls.Add(Me.chkBGImages)
        Me.TabControlPanel2.Controls.Add(Me.chkBGSounds)
        Me.TabControlPanel2.Controls.Add(Me.chkBGVideos)
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(484, 304)
        Me.TabControlPanel2.TabItem = Me.tabSecurity
        '
        'tabSecurity
        '
        Me.tabSecurity.AttachedControl = Me.TabControlPanel2
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Text = "Security"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.chkBlockAds)
        Me.TabControlPanel3.Controls.Add(Me.Label1)
        Me.TabControlPanel3.Controls.Add(Me.txAdCriteria)
        Me.TabControlPanel3.Controls.Add(Me.btnAddBlockedAd)
        Me.TabControlPanel3.Controls.Add(Me.Label2)
        Me.TabControlPanel3.Controls.Add(Me.lstBlockAds)
        Me.TabControlPanel3.Controls.Add(Me.btnRemoveAdFromList)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(484, 304)
        Me.TabControlPanel3.TabItem = Me.tabBlocker
        '
        'tabBlocker
        '
        Me.tabBlocker.AttachedControl = Me.TabControlPanel3
        Me.tabBlocker.Name = "tabBlocker"
        Me.tabBlocker.Text = "Ad blocker"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.chkBlockPopups)
        Me.TabControlPanel4.Controls.Add(Me.Label3)
        Me.TabControlPanel4.Controls.Add(Me.txAdPopup)
        Me.TabControlPanel4.Controls.Add(Me.btnAddNewPopup)
        Me.TabControlPanel4.Controls.Add(Me.Label4)
        Me.TabControlPanel4.Controls.Add(Me.lstBlockedPopups)
        Me.TabControlPanel4.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(484, 304)
        Me.TabControlPanel4.TabItem = Me.tabPopupBlocker
        '
        'tabPopupBlocker
        '
        Me.tabPopupBlocker.AttachedControl = Me.TabControlPanel4
        Me.tabPopupBlocker.Name = "tabPopupBlocker"
        Me.tabPopupBlocker.Text = "Popup blocker"
        '
        'tabGestures
        '
        Me.tabGestures.Controls.Add(Me.chkUseDownloadManager)
        Me.tabGestures.Controls.Add(Me.Label6)
        Me.tabGestures.Controls.Add(Me.txExtension)
        Me.tabGestures.Controls.Add(Me.btnAddExtension)
        Me.tabGestures.Controls.Add(Me.Label5)
        Me.tabGestures.Controls.Add(Me.lstDownloadExtensions)
        Me.tabGestures.Controls.Add(Me.ButtonX3)
        Me.tabGestures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGestures.Location = New System.Drawing.Point(0, 26)
        Me.tabGestures.Name = "tabGestures"
        Me.tabGestures.Padding = New System.Windows.Forms.Padding(1)
        Me.tabGestures.Size = New System.Drawing.Size(484, 304)
        Me.tabGestures.TabItem = Me.tabDownloadOptions
        '
        'tabDownloadOptions
        '
        Me.tabDownloadOptions.AttachedControl = Me.tabGestures
        Me.tabDownloadOptions.Name = "tabDownloadOptions"
        Me.tabDownloadOptions.Text = "Downloads"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.chkUseGestures)
        Me.TabControlPanel6.Controls.Add(Me.PictureBox1)
        Me.TabControlPanel6.Controls.Add(Me.PictureBox2)
        Me.TabControlPanel6.Controls.Add(Me.PictureBox3)
        Me.TabControlPanel6.Controls.Add(Me.PictureBox4)
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(484, 304)
        Me.TabControlPanel6.TabItem = Me.tabGesture
        '
        'tabGesture
        '
        Me.tabGesture.AttachedControl = Me.TabControlPanel6
        Me.tabGesture.Name = "tabGesture"
        Me.tabGesture.Text = "Mouse gestures"
        '
        'chkSaveSession
        '
        Me.chkSaveSession.BackColor = System.Drawing.Color.Transparent
        Me.chkSaveSession.Location = New System.Drawing.Point(12, 12)
        Me.chkSaveSession.Name = "chkSaveSession"
        Me.chkSaveSession.Size = New System.Drawing.Size(440, 20)
        Me.chkSaveSession.TabIndex = 0
        Me.chkSaveSession.Text = "Restore my session (open tabs) at the next start"
        '
        'chkAutoLogins
        '
        Me.chkAutoLogins.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoLogins.Location = New System.Drawing.Point(12, 38)
        Me.chkAutoLogins.Name = "chkAutoLogins"
        Me.chkAutoLogins.Size = New System.Drawing.Size(440, 20)
        Me.chkAutoLogins.TabIndex = 1
        Me.chkAutoLogins.Text = "Log me in automatically on the sites I recorded"
        '
        'chkFormsContentSaving
        '
        Me.chkFormsContentSaving.BackColor = System.Drawing.Color.Transparent
        Me.chkFormsContentSaving.Location = New System.Drawing.Point(12, 64)
        Me.chkFormsContentSaving.Name = "chkFormsContentSaving"
        Me.chkFormsContentSaving.Size = New System.Drawing.Size(440, 20)
        Me.chkFormsContentSaving.TabIndex = 2
        Me.chkFormsContentSaving.Text = "Save what I type into web forms"
        '
        'chkAutoFillForms
        '
        Me.chkAutoFillForms.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoFillForms.Location = New System.Drawing.Point(12, 90)
        Me.chkAutoFillForms.Name = "chkAutoFillForms"
        Me.chkAutoFillForms.Size = New System.Drawing.Size(440, 20)
        Me.chkAutoFillForms.TabIndex = 3
        Me.chkAutoFillForms.Text = "Fill in web forms with the saved data"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.chkClearCache)
        Me.GroupPanel1.Controls.Add(Me.chkDelTemp)
        Me.GroupPanel1.Controls.Add(Me.chkDelCookies)
        Me.GroupPanel1.Controls.Add(Me.chkClearTypedURLs)
        Me.GroupPanel1.Controls.Add(Me.chkClearHistory)
        Me.GroupPanel1.Location = New System.Drawing.Point(12, 122)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(458, 168)
        Me.GroupPanel1.TabIndex = 4
        Me.GroupPanel1.Text = "When Hydra closes"
        '
        'chkClearCache
        '
        Me.chkClearCache.BackColor = System.Drawing.Color.Transparent
        Me.chkClearCache.Location = New System.Drawing.Point(12, 22)
        Me.chkClearCache.Name = "chkClearCache"
        Me.chkClearCache.Size = New System.Drawing.Size(420, 20)
        Me.chkClearCache.TabIndex = 0
        Me.chkClearCache.Text = "Empty the cache"
        '
        'chkDelTemp
        '
        Me.chkDelTemp.BackColor = System.Drawing.Color.Transparent
        Me.chkDelTemp.Location = New System.Drawing.Point(12, 48)
        Me.chkDelTemp.Name = "chkDelTemp"
        Me.chkDelTemp.Size = New System.Drawing.Size(420, 20)
        Me.chkDelTemp.TabIndex = 1
        Me.chkDelTemp.Text = "Delete temporary files"
        '
        'chkDelCookies
        '
        Me.chkDelCookies.BackColor = System.Drawing.Color.Transparent
        Me.chkDelCookies.Location = New System.Drawing.Point(12, 74)
        Me.chkDelCookies.Name = "chkDelCookies"
        Me.chkDelCookies.Size = New System.Drawing.Size(420, 20)
        Me.chkDelCookies.TabIndex = 2
        Me.chkDelCookies.Text = "Delete cookies"
        '
        'chkClearTypedURLs
        '
        Me.chkClearTypedURLs.BackColor = System.Drawing.Color.Transparent
        Me.chkClearTypedURLs.Location = New System.Drawing.Point(12, 100)
        Me.chkClearTypedURLs.Name = "chkClearTypedURLs"
        Me.chkClearTypedURLs.Size = New System.Drawing.Size(420, 20)
        Me.chkClearTypedURLs.TabIndex = 3
        Me.chkClearTypedURLs.Text = "Clear the typed addresses"
        '
        'chkClearHistory
        '
        Me.chkClearHistory.BackColor = System.Drawing.Color.Transparent
        Me.chkClearHistory.Location = New System.Drawing.Point(12, 126)
        Me.chkClearHistory.Name = "chkClearHistory"
        Me.chkClearHistory.Size = New System.Drawing.Size(420, 20)
        Me.chkClearHistory.TabIndex = 4
        Me.chkClearHistory.Text = "Clear the history"
        '
        'chkPhishingFilter
        '
        Me.chkPhishingFilter.BackColor = System.Drawing.Color.Transparent
        Me.chkPhishingFilter.Location = New System.Drawing.Point(12, 12)
        Me.chkPhishingFilter.Name = "chkPhishingFilter"
        Me.chkPhishingFilter.Size = New System.Drawing.Size(440, 20)
        Me.chkPhishingFilter.TabIndex = 0
        Me.chkPhishingFilter.Text = "Warn me about known phishing sites"
        '
        'chkBGImages
        '
        Me.chkBGImages.BackColor = System.Drawing.Color.Transparent
        Me.chkBGImages.Location = New System.Drawing.Point(12, 38)
        Me.chkBGImages.Name = "chkBGImages"
        Me.chkBGImages.Size = New System.Drawing.Size(440, 20)
        Me.chkBGImages.TabIndex = 1
        Me.chkBGImages.Text = "Block pictures in pages"
        '
        'chkBGSounds
        '
        Me.chkBGSounds.BackColor = System.Drawing.Color.Transparent
        Me.chkBGSounds.Location = New System.Drawing.Point(12, 64)
        Me.chkBGSounds.Name = "chkBGSounds"
        Me.chkBGSounds.Size = New System.Drawing.Size(440, 20)
        Me.chkBGSounds.TabIndex = 2
        Me.chkBGSounds.Text = "Block sounds in pages"
        '
        'chkBGVideos
        '
        Me.chkBGVideos.BackColor = System.Drawing.Color.Transparent
        Me.chkBGVideos.Location = New System.Drawing.Point(12, 90)
        Me.chkBGVideos.Name = "chkBGVideos"
        Me.chkBGVideos.Size = New System.Drawing.Size(440, 20)
        Me.chkBGVideos.TabIndex = 3
        Me.chkBGVideos.Text = "Block videos in pages"
        '
        'chkBlockAds
        '
        Me.chkBlockAds.BackColor = System.Drawing.Color.Transparent
        Me.chkBlockAds.Location = New System.Drawing.Point(12, 12)
        Me.chkBlockAds.Name = "chkBlockAds"
        Me.chkBlockAds.Size = New System.Drawing.Size(440, 20)
        Me.chkBlockAds.TabIndex = 0
        Me.chkBlockAds.Text = "Block ads"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Block addresses containing:"
        '
        'txAdCriteria
        '
        Me.txAdCriteria.Location = New System.Drawing.Point(12, 62)
        Me.txAdCriteria.Name = "txAdCriteria"
        Me.txAdCriteria.Size = New System.Drawing.Size(360, 20)
        Me.txAdCriteria.TabIndex = 2
        '
        'btnAddBlockedAd
        '
        Me.btnAddBlockedAd.Location = New System.Drawing.Point(380, 60)
        Me.btnAddBlockedAd.Name = "btnAddBlockedAd"
        Me.btnAddBlockedAd.Size = New System.Drawing.Size(90, 23)
        Me.btnAddBlockedAd.TabIndex = 3
        Me.btnAddBlockedAd.Text = "Add"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Blocked:"
        '
        'lstBlockAds
        '
        Me.lstBlockAds.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAds})
        Me.lstBlockAds.FullRowSelect = True
        Me.lstBlockAds.HideSelection = False
        Me.lstBlockAds.UseCompatibleStateImageBehavior = False
        Me.lstBlockAds.View = System.Windows.Forms.View.Details
        Me.lstBlockAds.Location = New System.Drawing.Point(12, 110)
        Me.lstBlockAds.Name = "lstBlockAds"
        Me.lstBlockAds.Size = New System.Drawing.Size(360, 180)
        Me.lstBlockAds.TabIndex = 5
        '
        'btnRemoveAdFromList
        '
        Me.btnRemoveAdFromList.Location = New System.Drawing.Point(380, 110)
        Me.btnRemoveAdFromList.Name = "btnRemoveAdFromList"
        Me.btnRemoveAdFromList.Size = New System.Drawing.Size(90, 23)
        Me.btnRemoveAdFromList.TabIndex = 6
        Me.btnRemoveAdFromList.Text = "Remove"
        '
        'chkBlockPopups
        '
        Me.chkBlockPopups.BackColor = System.Drawing.Color.Transparent
        Me.chkBlockPopups.Location = New System.Drawing.Point(12, 12)
        Me.chkBlockPopups.Name = "chkBlockPopups"
        Me.chkBlockPopups.Size = New System.Drawing.Size(440, 20)
        Me.chkBlockPopups.TabIndex = 0
        Me.chkBlockPopups.Text = "Block popup windows"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Block popups from:"
        '
        'txAdPopup
        '
        Me.txAdPopup.Location = New System.Drawing.Point(12, 62)
        Me.txAdPopup.Name = "txAdPopup"
        Me.txAdPopup.Size = New System.Drawing.Size(360, 20)
        Me.txAdPopup.TabIndex = 2
        '
        'btnAddNewPopup
        '
        Me.btnAddNewPopup.Location = New System.Drawing.Point(380, 60)
        Me.btnAddNewPopup.Name = "btnAddNewPopup"
        Me.btnAddNewPopup.Size = New System.Drawing.Size(90, 23)
        Me.btnAddNewPopup.TabIndex = 3
        Me.btnAddNewPopup.Text = "Add"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Blocked:"
        '
        'lstBlockedPopups
        '
        Me.lstBlockedPopups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPopups})
        Me.lstBlockedPopups.FullRowSelect = True
        Me.lstBlockedPopups.HideSelection = False
        Me.lstBlockedPopups.UseCompatibleStateImageBehavior = False
        Me.lstBlockedPopups.View = System.Windows.Forms.View.Details
        Me.lstBlockedPopups.Location = New System.Drawing.Point(12, 110)
        Me.lstBlockedPopups.Name = "lstBlockedPopups"
        Me.lstBlockedPopups.Size = New System.Drawing.Size(360, 180)
        Me.lstBlockedPopups.TabIndex = 5
        '
        'ButtonX1
        '
        Me.ButtonX1.Location = New System.Drawing.Point(380, 110)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(90, 23)
        Me.ButtonX1.TabIndex = 6
        Me.ButtonX1.Text = "Remove"
        '
        'chkUseDownloadManager
        '
        Me.chkUseDownloadManager.BackColor = System.Drawing.Color.Transparent
        Me.chkUseDownloadManager.Location = New System.Drawing.Point(12, 12)
        Me.chkUseDownloadManager.Name = "chkUseDownloadManager"
        Me.chkUseDownloadManager.Size = New System.Drawing.Size(440, 20)
        Me.chkUseDownloadManager.TabIndex = 0
        Me.chkUseDownloadManager.Text = "Use the Hydra download manager for files"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "File extension:"
        '
        'txExtension
        '
        Me.txExtension.Location = New System.Drawing.Point(12, 62)
        Me.txExtension.Name = "txExtension"
        Me.txExtension.Size = New System.Drawing.Size(360, 20)
        Me.txExtension.TabIndex = 2
        '
        'btnAddExtension
        '
        Me.btnAddExtension.Location = New System.Drawing.Point(380, 60)
        Me.btnAddExtension.Name = "btnAddExtension"
        Me.btnAddExtension.Size = New System.Drawing.Size(90, 23)
        Me.btnAddExtension.TabIndex = 3
        Me.btnAddExtension.Text = "Add"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Files the download manager takes:"
        '
        'lstDownloadExtensions
        '
        Me.lstDownloadExtensions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colExtensions})
        Me.lstDownloadExtensions.FullRowSelect = True
        Me.lstDownloadExtensions.HideSelection = False
        Me.lstDownloadExtensions.UseCompatibleStateImageBehavior = False
        Me.lstDownloadExtensions.View = System.Windows.Forms.View.Details
        Me.lstDownloadExtensions.Location = New System.Drawing.Point(12, 110)
        Me.lstDownloadExtensions.Name = "lstDownloadExtensions"
        Me.lstDownloadExtensions.Size = New System.Drawing.Size(360, 180)
        Me.lstDownloadExtensions.TabIndex = 5
        '
        'ButtonX3
        '
        Me.ButtonX3.Location = New System.Drawing.Point(380, 110)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(90, 23)
        Me.ButtonX3.TabIndex = 6
        Me.ButtonX3.Text = "Remove"
        '
        'chkUseGestures
        '
        Me.chkUseGestures.BackColor = System.Drawing.Color.Transparent
        Me.chkUseGestures.Location = New System.Drawing.Point(12, 12)
        Me.chkUseGestures.Name = "chkUseGestures"
        Me.chkUseGestures.Size = New System.Drawing.Size(440, 20)
        Me.chkUseGestures.TabIndex = 0
        Me.chkUseGestures.Text = "Use mouse gestures (drag with the right button)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Location = New System.Drawing.Point(12, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Location = New System.Drawing.Point(128, 50)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox2.TabIndex = 2
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Location = New System.Drawing.Point(244, 50)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox3.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Location = New System.Drawing.Point(360, 50)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox4.TabIndex = 4
        '
        'colAds
        '
        Me.colAds.Text = "Address"
        Me.colAds.Width = 330
        '
        'colPopups
        '
        Me.colPopups.Text = "Site"
        Me.colPopups.Width = 330
        '
        'colExtensions
        '
        Me.colExtensions.Text = "Extension"
        Me.colExtensions.Width = 330
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(397, 338)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'HydraOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(484, 372)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HydraOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hydra options"
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.tabGestures.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#Region "Windows Form Designer generated code "
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabGeneral As DevComponents.DotNetBar.TabItem
    Friend WithEvents chkBlockAds As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabBlocker As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabSecurity As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txAdCriteria As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstBlockAds As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents btnRemoveAdFromList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddBlockedAd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tabGestures As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabDownloadOptions As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabPopupBlocker As DevComponents.DotNetBar.TabItem
    Friend WithEvents colAds As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkBlockPopups As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPhishingFilter As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnAddNewPopup As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txAdPopup As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lstBlockedPopups As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colPopups As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkBGVideos As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkBGImages As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkBGSounds As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstDownloadExtensions As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colExtensions As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkUseDownloadManager As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnAddExtension As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txExtension As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkSaveSession As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkClearCache As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDelTemp As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDelCookies As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkClearTypedURLs As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkClearHistory As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAutoLogins As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkFormsContentSaving As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAutoFillForms As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabGesture As DevComponents.DotNetBar.TabItem
    Friend WithEvents chkUseGestures As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
#End Region
End Class
