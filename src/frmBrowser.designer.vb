<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowser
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.wb = New Hydra.exBrowser(Me.components)
        Me.InfoBar1 = New Hydra.InfoBar
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar
        Me.ContextMenuBar2 = New DevComponents.DotNetBar.ContextMenuBar
        Me.btnusername = New DevComponents.DotNetBar.ButtonItem
        Me.btnPassword = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentName = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentlastName = New DevComponents.DotNetBar.ButtonItem
        Me.btnMiddleName = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddress = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentPOBox = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentCity = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentState = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentCountry = New DevComponents.DotNetBar.ButtonItem
        Me.btnPhone = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentMobile = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentFax = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentEmail = New DevComponents.DotNetBar.ButtonItem
        Me.btnIdentWeb = New DevComponents.DotNetBar.ButtonItem
        Me.bCut = New DevComponents.DotNetBar.ButtonItem
        Me.bCopy = New DevComponents.DotNetBar.ButtonItem
        Me.bPaste = New DevComponents.DotNetBar.ButtonItem
        Me.bSelectAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnProfile = New DevComponents.DotNetBar.ButtonItem
        Me.bEditPopup = New DevComponents.DotNetBar.ButtonItem
        Me.btnWebSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnImageSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnVideoSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnSpecialSearch = New DevComponents.DotNetBar.ButtonItem
        Me.btnOpenlinkInNewTabShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyLinkShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddLinkToFavorites = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddToBookmarklets = New DevComponents.DotNetBar.ButtonItem
        Me.btnSendLinkToMailShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnLinkPropertiesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnCopyImageshortcut = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem
        Me.btnViewImageInNewTab = New DevComponents.DotNetBar.ButtonItem
        Me.btnImagePropertiesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnSendToNewtab = New DevComponents.DotNetBar.ButtonItem
        Me.btnSendToDesktopContext = New DevComponents.DotNetBar.ButtonItem
        Me.btnSendToMailrecipientAsLinkShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddToFavoritesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnSetAsHomepage = New DevComponents.DotNetBar.ButtonItem
        Me.btnAddPageToPresets = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveAsShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveAllImagesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnsaveAsImageShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnPrintPreviewShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnPageSourceShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnPropertiesShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnLeftToRightShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnRightToLeftShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnTemporarilyAllowPopups = New DevComponents.DotNetBar.ButtonItem
        Me.btnAllowPopupsForThisSiteShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem50 = New DevComponents.DotNetBar.ButtonItem
        Me.btnShowInfoBarShortcut = New DevComponents.DotNetBar.ButtonItem
        Me.btnMorePopupSettings = New DevComponents.DotNetBar.ButtonItem
        Me.mnuBack1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuForward1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnRefresh1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuCopy1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuPaste1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnMakeLink = New DevComponents.DotNetBar.ButtonItem
        Me.powSearch = New DevComponents.DotNetBar.ButtonItem
        Me.mnuLink1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuImage1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuPage1 = New DevComponents.DotNetBar.ButtonItem
        Me.btnPopupBookmarklets = New DevComponents.DotNetBar.ButtonItem
        Me.tsmAddToModule1 = New DevComponents.DotNetBar.ButtonItem
        Me.ElemToolStripMenuItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.mnuPopupBlocker = New DevComponents.DotNetBar.ButtonItem
        Me.ContextMenuStrip = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.btnCloseInfoBar = New DevComponents.DotNetBar.ButtonItem
        Me.btnPopupController = New DevComponents.DotNetBar.ButtonItem
        Me.msgSaveEnteredData = New System.Windows.Forms.Label
        Me.msgEnterUserName = New System.Windows.Forms.Label
        Me.msgEnterPassword = New System.Windows.Forms.Label
        Me.msgBlockedPopup1 = New System.Windows.Forms.Label
        Me.msgHydraBlocked = New System.Windows.Forms.Label
        Me.msgPopupClickForMoreOptions = New System.Windows.Forms.Label
        Me.msgAllowNewPopup = New System.Windows.Forms.Label
        Me.msgLoading = New System.Windows.Forms.Label
        Me.msgNoBlockedPopups = New System.Windows.Forms.Label
        Me.msgErrorSavingToDesktop1 = New System.Windows.Forms.Label
        Me.msgErrorSavingToDesktop2 = New System.Windows.Forms.Label
        Me.msgCouldntStartDefaultMail = New System.Windows.Forms.Label
        Me.msgPleaseEnterSearchTerm = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.bg1 = New System.ComponentModel.BackgroundWorker
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(0, 24)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(792, 542)
        Me.wb.TabIndex = 0
        Me.wb.Tag = ""
        '
        'InfoBar1
        '
        Me.InfoBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBar1.Location = New System.Drawing.Point(0, 0)
        Me.InfoBar1.Name = "InfoBar1"
        Me.InfoBar1.Size = New System.Drawing.Size(792, 24)
        Me.InfoBar1.TabIndex = 1
        Me.InfoBar1.Text = "Hydra blocked a pop-up window from this site. Click here for more options..."
        Me.InfoBar1.Visible = False
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bEditPopup})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(0, 0)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.TabIndex = 2
        '
        'ContextMenuBar2
        '
        Me.ContextMenuBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ContextMenuStrip, Me.btnPopupController})
        Me.ContextMenuBar2.Location = New System.Drawing.Point(0, 0)
        Me.ContextMenuBar2.Name = "ContextMenuBar2"
        Me.ContextMenuBar2.TabIndex = 3
        '
        'btnusername
        '
        Me.btnusername.Name = "btnusername"
        Me.btnusername.Text = "User name"
        '
        'btnPassword
        '
        Me.btnPassword.Name = "btnPassword"
        Me.btnPassword.Text = "Password"
        '
        'btnIdentName
        '
        Me.btnIdentName.Name = "btnIdentName"
        Me.btnIdentName.Text = "First name"
        '
        'btnIdentlastName
        '
        Me.btnIdentlastName.Name = "btnIdentlastName"
        Me.btnIdentlastName.Text = "Last name"
        '
        'btnMiddleName
        '
        Me.btnMiddleName.Name = "btnMiddleName"
        Me.btnMiddleName.Text = "Middle name"
        '
        'btnAddress
        '
        Me.btnAddress.Name = "btnAddress"
        Me.btnAddress.Text = "Address"
        '
        'btnIdentPOBox
        '
        Me.btnIdentPOBox.Name = "btnIdentPOBox"
        Me.btnIdentPOBox.Text = "ZIP/PO box"
        '
        'btnIdentCity
        '
        Me.btnIdentCity.Name = "btnIdentCity"
        Me.btnIdentCity.Text = "City"
        '
        'btnIdentState
        '
        Me.btnIdentState.Name = "btnIdentState"
        Me.btnIdentState.Text = "State"
        '
        'btnIdentCountry
        '
        Me.btnIdentCountry.Name = "btnIdentCountry"
        Me.btnIdentCountry.Text = "Country"
        '
        'btnPhone
        '
        Me.btnPhone.Name = "btnPhone"
        Me.btnPhone.Text = "Phone"
        '
        'btnIdentMobile
        '
        Me.btnIdentMobile.Name = "btnIdentMobile"
        Me.btnIdentMobile.Text = "Mobile"
        '
        'btnIdentFax
        '
        Me.btnIdentFax.Name = "btnIdentFax"
        Me.btnIdentFax.Text = "Fax"
        '
        'btnIdentEmail
        '
        Me.btnIdentEmail.Name = "btnIdentEmail"
        Me.btnIdentEmail.Text = "E-mail"
        '
        'btnIdentWeb
        '
        Me.btnIdentWeb.Name = "btnIdentWeb"
        Me.btnIdentWeb.Text = "Web site"
        '
        'bCut
        '
        Me.bCut.Name = "bCut"
        Me.bCut.Text = "Cut"
        '
        'bCopy
        '
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Text = "Copy"
        '
        'bPaste
        '
        Me.bPaste.Name = "bPaste"
        Me.bPaste.Text = "Paste"
        '
        'bSelectAll
        '
        Me.bSelectAll.Name = "bSelectAll"
        Me.bSelectAll.Text = "Select all"
        '
        'btnProfile
        '
        Me.btnProfile.BeginGroup = True
        Me.btnProfile.Name = "btnProfile"
        Me.btnProfile.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnusername, Me.btnPassword, Me.btnIdentName, Me.btnIdentlastName, Me.btnMiddleName, Me.btnAddress, Me.btnIdentPOBox, Me.btnIdentCity, Me.btnIdentState, Me.btnIdentCountry, Me.btnPhone, Me.btnIdentMobile, Me.btnIdentFax, Me.btnIdentEmail, Me.btnIdentWeb})
        Me.btnProfile.Text = "Fill from identity"
        '
        'bEditPopup
        '
        Me.bEditPopup.AutoExpandOnClick = True
        Me.bEditPopup.Name = "bEditPopup"
        Me.bEditPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bCut, Me.bCopy, Me.bPaste, Me.bSelectAll, Me.btnProfile})
        Me.bEditPopup.Text = "Edit"
        '
        'btnWebSearch
        '
        Me.btnWebSearch.Name = "btnWebSearch"
        Me.btnWebSearch.Text = "Web"
        '
        'btnImageSearch
        '
        Me.btnImageSearch.Name = "btnImageSearch"
        Me.btnImageSearch.Text = "Images"
        '
        'btnVideoSearch
        '
        Me.btnVideoSearch.Name = "btnVideoSearch"
        Me.btnVideoSearch.Text = "Videos"
        '
        'btnSpecialSearch
        '
        Me.btnSpecialSearch.Name = "btnSpecialSearch"
        Me.btnSpecialSearch.Text = "Encyclopedias"
        '
        'btnOpenlinkInNewTabShortcut
        '
        Me.btnOpenlinkInNewTabShortcut.Name = "btnOpenlinkInNewTabShortcut"
        Me.btnOpenlinkInNewTabShortcut.Text = "Open in new tab"
        '
        'btnCopyLinkShortcut
        '
        Me.btnCopyLinkShortcut.Name = "btnCopyLinkShortcut"
        Me.btnCopyLinkShortcut.Text = "Copy link"
        '
        'btnAddLinkToFavorites
        '
        Me.btnAddLinkToFavorites.Name = "btnAddLinkToFavorites"
        Me.btnAddLinkToFavorites.Text = "Add to favorites"
        '
        'btnAddToBookmarklets
        '
        Me.btnAddToBookmarklets.Name = "btnAddToBookmarklets"
        Me.btnAddToBookmarklets.Text = "Add as bookmarklet..."
        '
        'btnSendLinkToMailShortcut
        '
        Me.btnSendLinkToMailShortcut.Name = "btnSendLinkToMailShortcut"
        Me.btnSendLinkToMailShortcut.Text = "Send by e-mail"
        '
        'btnLinkPropertiesShortcut
        '
        Me.btnLinkPropertiesShortcut.BeginGroup = True
        Me.btnLinkPropertiesShortcut.Name = "btnLinkPropertiesShortcut"
        Me.btnLinkPropertiesShortcut.Text = "Properties"
        '
        'btnCopyImageshortcut
        '
        Me.btnCopyImageshortcut.Name = "btnCopyImageshortcut"
        Me.btnCopyImageshortcut.Text = "Copy image"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.Text = "Save image as..."
        '
        'btnViewImageInNewTab
        '
        Me.btnViewImageInNewTab.Name = "btnViewImageInNewTab"
        Me.btnViewImageInNewTab.Text = "Open in new tab"
        '
        'btnImagePropertiesShortcut
        '
        Me.btnImagePropertiesShortcut.BeginGroup = True
        Me.btnImagePropertiesShortcut.Name = "btnImagePropertiesShortcut"
        Me.btnImagePropertiesShortcut.Text = "Properties"
        '
        'btnSendToNewtab
        '
        Me.btnSendToNewtab.Name = "btnSendToNewtab"
        Me.btnSendToNewtab.Text = "New tab"
        '
        'btnSendToDesktopContext
        '
        Me.btnSendToDesktopContext.Name = "btnSendToDesktopContext"
        Me.btnSendToDesktopContext.Text = "Desktop (as shortcut)"
        '
        'btnSendToMailrecipientAsLinkShortcut
        '
        Me.btnSendToMailrecipientAsLinkShortcut.Name = "btnSendToMailrecipientAsLinkShortcut"
        Me.btnSendToMailrecipientAsLinkShortcut.Text = "Mail recipient (as link)"
        '
        'ButtonItem15
        '
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSendToNewtab, Me.btnSendToDesktopContext, Me.btnSendToMailrecipientAsLinkShortcut})
        Me.ButtonItem15.Text = "Send to"
        '
        'btnAddToFavoritesShortcut
        '
        Me.btnAddToFavoritesShortcut.Name = "btnAddToFavoritesShortcut"
        Me.btnAddToFavoritesShortcut.Text = "Add to favorites"
        '
        'btnSetAsHomepage
        '
        Me.btnSetAsHomepage.Name = "btnSetAsHomepage"
        Me.btnSetAsHomepage.Text = "Set as home page"
        '
        'btnAddPageToPresets
        '
        Me.btnAddPageToPresets.BeginGroup = True
        Me.btnAddPageToPresets.Name = "btnAddPageToPresets"
        Me.btnAddPageToPresets.Text = "Add to preset..."
        '
        'btnSaveAsShortcut
        '
        Me.btnSaveAsShortcut.Name = "btnSaveAsShortcut"
        Me.btnSaveAsShortcut.Text = "Save as..."
        '
        'btnSaveAllImagesShortcut
        '
        Me.btnSaveAllImagesShortcut.Name = "btnSaveAllImagesShortcut"
        Me.btnSaveAllImagesShortcut.Text = "Save all images..."
        '
        'btnsaveAsImageShortcut
        '
        Me.btnsaveAsImageShortcut.Name = "btnsaveAsImageShortcut"
        Me.btnsaveAsImageShortcut.Text = "Save as picture..."
        '
        'btnPrintPreviewShortcut
        '
        Me.btnPrintPreviewShortcut.BeginGroup = True
        Me.btnPrintPreviewShortcut.Name = "btnPrintPreviewShortcut"
        Me.btnPrintPreviewShortcut.Text = "Print preview"
        '
        'btnPageSourceShortcut
        '
        Me.btnPageSourceShortcut.Name = "btnPageSourceShortcut"
        Me.btnPageSourceShortcut.Text = "View source"
        '
        'btnPropertiesShortcut
        '
        Me.btnPropertiesShortcut.Name = "btnPropertiesShortcut"
        Me.btnPropertiesShortcut.Text = "Properties"
        '
        'btnLeftToRightShortcut
        '
        Me.btnLeftToRightShortcut.AutoCheckOnClick = True
        Me.btnLeftToRightShortcut.BeginGroup = True
        Me.btnLeftToRightShortcut.Name = "btnLeftToRightShortcut"
        Me.btnLeftToRightShortcut.Text = "Left to right"
        '
        'btnRightToLeftShortcut
        '
        Me.btnRightToLeftShortcut.Name = "btnRightToLeftShortcut"
        Me.btnRightToLeftShortcut.Text = "Right to left"
        '
        'btnTemporarilyAllowPopups
        '
        Me.btnTemporarilyAllowPopups.Name = "btnTemporarilyAllowPopups"
        Me.btnTemporarilyAllowPopups.Text = "Allow temporarily"
        '
        'btnAllowPopupsForThisSiteShortcut
        '
        Me.btnAllowPopupsForThisSiteShortcut.Name = "btnAllowPopupsForThisSiteShortcut"
        Me.btnAllowPopupsForThisSiteShortcut.Text = "Allow for this site"
        '
        'ButtonItem50
        '
        Me.ButtonItem50.Name = "ButtonItem50"
        Me.ButtonItem50.Text = "Block this address"
        '
        'btnShowInfoBarShortcut
        '
        Me.btnShowInfoBarShortcut.Name = "btnShowInfoBarShortcut"
        Me.btnShowInfoBarShortcut.Text = "Show info bar"
        Me.btnShowInfoBarShortcut.Visible = False
        '
        'btnMorePopupSettings
        '
        Me.btnMorePopupSettings.Name = "btnMorePopupSettings"
        Me.btnMorePopupSettings.Text = "More settings..."
        Me.btnMorePopupSettings.Visible = False
        '
        'mnuBack1
        '
        Me.mnuBack1.Name = "mnuBack1"
        Me.mnuBack1.Text = "Back"
        '
        'mnuForward1
        '
        Me.mnuForward1.Name = "mnuForward1"
        Me.mnuForward1.Text = "Forward"
        '
        'btnRefresh1
        '
        Me.btnRefresh1.Name = "btnRefresh1"
        Me.btnRefresh1.Text = "Refresh"
        '
        'mnuCopy1
        '
        Me.mnuCopy1.BeginGroup = True
        Me.mnuCopy1.Name = "mnuCopy1"
        Me.mnuCopy1.Text = "Copy"
        '
        'mnuPaste1
        '
        Me.mnuPaste1.Name = "mnuPaste1"
        Me.mnuPaste1.Text = "Paste"
        '
        'btnMakeLink
        '
        Me.btnMakeLink.BeginGroup = True
        Me.btnMakeLink.Name = "btnMakeLink"
        Me.btnMakeLink.Text = "Open selection"
        '
        'powSearch
        '
        Me.powSearch.Name = "powSearch"
        Me.powSearch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWebSearch, Me.btnImageSearch, Me.btnVideoSearch, Me.btnSpecialSearch})
        Me.powSearch.Text = "Search for selection"
        '
        'mnuLink1
        '
        Me.mnuLink1.BeginGroup = True
        Me.mnuLink1.Name = "mnuLink1"
        Me.mnuLink1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpenlinkInNewTabShortcut, Me.btnCopyLinkShortcut, Me.btnAddLinkToFavorites, Me.btnAddToBookmarklets, Me.btnSendLinkToMailShortcut, Me.btnLinkPropertiesShortcut})
        Me.mnuLink1.Text = "Link"
        '
        'mnuImage1
        '
        Me.mnuImage1.Name = "mnuImage1"
        Me.mnuImage1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCopyImageshortcut, Me.ButtonItem12, Me.btnViewImageInNewTab, Me.btnImagePropertiesShortcut})
        Me.mnuImage1.Text = "Image"
        '
        'mnuPage1
        '
        Me.mnuPage1.Name = "mnuPage1"
        Me.mnuPage1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.btnAddToFavoritesShortcut, Me.btnSetAsHomepage, Me.btnAddPageToPresets, Me.btnSaveAsShortcut, Me.btnSaveAllImagesShortcut, Me.btnsaveAsImageShortcut, Me.btnPrintPreviewShortcut, Me.btnPageSourceShortcut, Me.btnPropertiesShortcut, Me.btnLeftToRightShortcut, Me.btnRightToLeftShortcut})
        Me.mnuPage1.Text = "Page"
        '
        'btnPopupBookmarklets
        '
        Me.btnPopupBookmarklets.BeginGroup = True
        Me.btnPopupBookmarklets.Name = "btnPopupBookmarklets"
        Me.btnPopupBookmarklets.Text = "Bookmarklets"
        '
        'tsmAddToModule1
        '
        Me.tsmAddToModule1.Name = "tsmAddToModule1"
        Me.tsmAddToModule1.Text = "Add selection to collector"
        '
        'ElemToolStripMenuItem1
        '
        Me.ElemToolStripMenuItem1.Name = "ElemToolStripMenuItem1"
        Me.ElemToolStripMenuItem1.Text = "Element properties"
        '
        'mnuPopupBlocker
        '
        Me.mnuPopupBlocker.BeginGroup = True
        Me.mnuPopupBlocker.Name = "mnuPopupBlocker"
        Me.mnuPopupBlocker.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTemporarilyAllowPopups, Me.btnAllowPopupsForThisSiteShortcut, Me.ButtonItem50, Me.btnShowInfoBarShortcut, Me.btnMorePopupSettings})
        Me.mnuPopupBlocker.Text = "Pop-up blocker"
        '
        'ContextMenuStrip
        '
        Me.ContextMenuStrip.AutoExpandOnClick = True
        Me.ContextMenuStrip.Name = "ContextMenuStrip"
        Me.ContextMenuStrip.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuBack1, Me.mnuForward1, Me.btnRefresh1, Me.mnuCopy1, Me.mnuPaste1, Me.btnMakeLink, Me.powSearch, Me.mnuLink1, Me.mnuImage1, Me.mnuPage1, Me.btnPopupBookmarklets, Me.tsmAddToModule1, Me.ElemToolStripMenuItem1, Me.mnuPopupBlocker})
        Me.ContextMenuStrip.Text = "Page"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Open blocked pop-up"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Pop-up settings"
        Me.ButtonItem2.Visible = False
        '
        'btnCloseInfoBar
        '
        Me.btnCloseInfoBar.BeginGroup = True
        Me.btnCloseInfoBar.Name = "btnCloseInfoBar"
        Me.btnCloseInfoBar.Text = "Close info bar"
        '
        'btnPopupController
        '
        Me.btnPopupController.AutoExpandOnClick = True
        Me.btnPopupController.Name = "btnPopupController"
        Me.btnPopupController.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.btnCloseInfoBar})
        Me.btnPopupController.Text = "Info bar"
        '
        'msgSaveEnteredData
        '
        Me.msgSaveEnteredData.Name = "msgSaveEnteredData"
        Me.msgSaveEnteredData.Text = "Save the data entered in this form?"
        Me.msgSaveEnteredData.Visible = False
        '
        'msgEnterUserName
        '
        Me.msgEnterUserName.Name = "msgEnterUserName"
        Me.msgEnterUserName.Text = "Please enter your user name"
        Me.msgEnterUserName.Visible = False
        '
        'msgEnterPassword
        '
        Me.msgEnterPassword.Name = "msgEnterPassword"
        Me.msgEnterPassword.Text = "Please enter your password"
        Me.msgEnterPassword.Visible = False
        '
        'msgBlockedPopup1
        '
        Me.msgBlockedPopup1.Name = "msgBlockedPopup1"
        Me.msgBlockedPopup1.Text = "A pop-up window was blocked."
        Me.msgBlockedPopup1.Visible = False
        '
        'msgHydraBlocked
        '
        Me.msgHydraBlocked.Name = "msgHydraBlocked"
        Me.msgHydraBlocked.Text = "Hydra blocked a pop-up window from this site."
        Me.msgHydraBlocked.Visible = False
        '
        'msgPopupClickForMoreOptions
        '
        Me.msgPopupClickForMoreOptions.Name = "msgPopupClickForMoreOptions"
        Me.msgPopupClickForMoreOptions.Text = "Click here for more options..."
        Me.msgPopupClickForMoreOptions.Visible = False
        '
        'msgAllowNewPopup
        '
        Me.msgAllowNewPopup.Name = "msgAllowNewPopup"
        Me.msgAllowNewPopup.Text = "Allow pop-up windows from this site?"
        Me.msgAllowNewPopup.Visible = False
        '
        'msgLoading
        '
        Me.msgLoading.Name = "msgLoading"
        Me.msgLoading.Text = "Loading..."
        Me.msgLoading.Visible = False
        '
        'msgNoBlockedPopups
        '
        Me.msgNoBlockedPopups.Name = "msgNoBlockedPopups"
        Me.msgNoBlockedPopups.Text = "No pop-up windows were blocked."
        Me.msgNoBlockedPopups.Visible = False
        '
        'msgErrorSavingToDesktop1
        '
        Me.msgErrorSavingToDesktop1.Name = "msgErrorSavingToDesktop1"
        Me.msgErrorSavingToDesktop1.Text = "The shortcut could not be saved to the desktop."
        Me.msgErrorSavingToDesktop1.Visible = False
        '
        'msgErrorSavingToDesktop2
        '
        Me.msgErrorSavingToDesktop2.Name = "msgErrorSavingToDesktop2"
        Me.msgErrorSavingToDesktop2.Text = "Check that the desktop folder exists and can be written to."
        Me.msgErrorSavingToDesktop2.Visible = False
        '
        'msgCouldntStartDefaultMail
        '
        Me.msgCouldntStartDefaultMail.Name = "msgCouldntStartDefaultMail"
        Me.msgCouldntStartDefaultMail.Text = "The default mail program could not be started."
        Me.msgCouldntStartDefaultMail.Visible = False
        '
        'msgPleaseEnterSearchTerm
        '
        Me.msgPleaseEnterSearchTerm.Name = "msgPleaseEnterSearchTerm"
        Me.msgPleaseEnterSearchTerm.Text = "Please enter your search term..."
        Me.msgPleaseEnterSearchTerm.Visible = False
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Text = ""
        Me.Label3.Visible = False
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.DefaultExt = "png"
        Me.saveFileDialog1.Filter = "PNG image (*.png)|*.png|JPEG image (*.jpg)|*.jpg|Bitmap (*.bmp)|*.bmp|GIF image (*.gif)|*.gif"
        Me.saveFileDialog1.Title = "Save page as picture"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Filter = "Web pages (*.htm;*.html)|*.htm;*.html|All files (*.*)|*.*"
        '
        'frmBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.InfoBar1)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.ContextMenuBar2)
        Me.Name = "frmBrowser"
        Me.Text = ""
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        ' Checked last: its handler sets the opposite item and reads wb.
        Me.btnLeftToRightShortcut.Checked = True

    End Sub


    Friend WithEvents InfoBar1 As Hydra.InfoBar
    Friend WithEvents wb As Hydra.exBrowser
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents bEditPopup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bCut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bPaste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bSelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnusername As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPassword As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentlastName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMiddleName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentPOBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentCity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentState As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentCountry As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar2 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ContextMenuStrip As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuPage1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToNewtab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToDesktopContext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToMailrecipientAsLinkShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddToFavoritesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSetAsHomepage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveAsShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveAllImagesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnsaveAsImageShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreviewShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPageSourceShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPropertiesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLeftToRightShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRightToLeftShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLink1 As DevComponents.DotNetBar.ButtonItem
End Class
