<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRSS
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRSS))
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.bContextRSS = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMarkRead = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSetFlag = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddRSSUrlToFavorites = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.colTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLink = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colAuthor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colModified = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colCategory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgFeed = New System.Windows.Forms.ImageList(Me.components)
        Me.msgMarkItemAsRead = New System.Windows.Forms.Label()
        Me.msgMarkItemAsUnread = New System.Windows.Forms.Label()
        Me.Unread = New System.Windows.Forms.Label()
        Me.TotalItems = New System.Windows.Forms.Label()
        Me.lblUnread = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblFeedLink = New System.Windows.Forms.LinkLabel()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btnNextItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPreviousItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirstItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLastItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopyItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintPreview = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGlobalPaper = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFlagsEditor = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddStyleRSS = New DevComponents.DotNetBar.ButtonItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.wb = New Hydra.exBrowser(Me.components)
        Me.PanelControl1 = New DevComponents.DotNetBar.PanelEx()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuBar1
        '
        resources.ApplyResources(Me.ContextMenuBar1, "ContextMenuBar1")
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bContextRSS})
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SuperTooltip1.SetSuperTooltip(Me.ContextMenuBar1, Nothing)
        Me.ContextMenuBar1.TabStop = False
        '
        'bContextRSS
        '
        Me.bContextRSS.AutoExpandOnClick = True
        resources.ApplyResources(Me.bContextRSS, "bContextRSS")
        Me.bContextRSS.ImagePaddingHorizontal = 8
        Me.bContextRSS.Name = "bContextRSS"
        Me.bContextRSS.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMarkRead, Me.btnSetFlag, Me.btnAddRSSUrlToFavorites, Me.ButtonItem3})
        Me.SuperTooltip1.SetSuperTooltip(Me.bContextRSS, Nothing)
        '
        'btnMarkRead
        '
        resources.ApplyResources(Me.btnMarkRead, "btnMarkRead")
        Me.btnMarkRead.Image = Global.Hydra.My.Resources.Resources.contacts
        Me.btnMarkRead.ImagePaddingHorizontal = 8
        Me.btnMarkRead.Name = "btnMarkRead"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnMarkRead, Nothing)
        '
        'btnSetFlag
        '
        resources.ApplyResources(Me.btnSetFlag, "btnSetFlag")
        Me.btnSetFlag.Image = Global.Hydra.My.Resources.Resources.flag_blue
        Me.btnSetFlag.ImagePaddingHorizontal = 8
        Me.btnSetFlag.Name = "btnSetFlag"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSetFlag, Nothing)
        '
        'btnAddRSSUrlToFavorites
        '
        Me.btnAddRSSUrlToFavorites.BeginGroup = True
        resources.ApplyResources(Me.btnAddRSSUrlToFavorites, "btnAddRSSUrlToFavorites")
        Me.btnAddRSSUrlToFavorites.Image = Global.Hydra.My.Resources.Resources.favorites_16x16
        Me.btnAddRSSUrlToFavorites.ImagePaddingHorizontal = 8
        Me.btnAddRSSUrlToFavorites.Name = "btnAddRSSUrlToFavorites"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAddRSSUrlToFavorites, Nothing)
        '
        'ButtonItem3
        '
        resources.ApplyResources(Me.ButtonItem3, "ButtonItem3")
        Me.ButtonItem3.Image = Global.Hydra.My.Resources.Resources.print_view
        Me.ButtonItem3.ImagePaddingHorizontal = 8
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem3, Nothing)
        '
        'ListView1
        '
        Me.ListView1.AccessibleDescription = Nothing
        Me.ListView1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.BackgroundImage = Nothing
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTitle, Me.colLink, Me.colDate, Me.colAuthor, Me.colReceived, Me.colModified, Me.colCategory})
        Me.ContextMenuBar1.SetContextMenuEx(Me.ListView1, Me.bContextRSS)
        Me.ListView1.Font = Nothing
        Me.ListView1.FullRowSelect = True
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.SmallImageList = Me.imgFeed
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.SuperTooltip1.SetSuperTooltip(Me.ListView1, Nothing)
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colTitle
        '
        resources.ApplyResources(Me.colTitle, "colTitle")
        '
        'colLink
        '
        resources.ApplyResources(Me.colLink, "colLink")
        '
        'colDate
        '
        resources.ApplyResources(Me.colDate, "colDate")
        '
        'colAuthor
        '
        resources.ApplyResources(Me.colAuthor, "colAuthor")
        '
        'colReceived
        '
        resources.ApplyResources(Me.colReceived, "colReceived")
        '
        'colModified
        '
        resources.ApplyResources(Me.colModified, "colModified")
        '
        'colCategory
        '
        resources.ApplyResources(Me.colCategory, "colCategory")
        '
        'imgFeed
        '
        Me.imgFeed.ImageStream = CType(resources.GetObject("imgFeed.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFeed.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFeed.Images.SetKeyName(0, "seal.png")
        Me.imgFeed.Images.SetKeyName(1, "down.png")
        Me.imgFeed.Images.SetKeyName(2, "flag blue.png")
        Me.imgFeed.Images.SetKeyName(3, "flag red.png")
        Me.imgFeed.Images.SetKeyName(4, "flag yellow.png")
        Me.imgFeed.Images.SetKeyName(5, "info.png")
        Me.imgFeed.Images.SetKeyName(6, "time.png")
        Me.imgFeed.Images.SetKeyName(7, "ok.png")
        '
        'msgMarkItemAsRead
        '
        Me.msgMarkItemAsRead.AccessibleDescription = Nothing
        Me.msgMarkItemAsRead.AccessibleName = Nothing
        resources.ApplyResources(Me.msgMarkItemAsRead, "msgMarkItemAsRead")
        Me.msgMarkItemAsRead.Font = Nothing
        Me.msgMarkItemAsRead.Name = "msgMarkItemAsRead"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgMarkItemAsRead, Nothing)
        '
        'msgMarkItemAsUnread
        '
        Me.msgMarkItemAsUnread.AccessibleDescription = Nothing
        Me.msgMarkItemAsUnread.AccessibleName = Nothing
        resources.ApplyResources(Me.msgMarkItemAsUnread, "msgMarkItemAsUnread")
        Me.msgMarkItemAsUnread.Font = Nothing
        Me.msgMarkItemAsUnread.Name = "msgMarkItemAsUnread"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgMarkItemAsUnread, Nothing)
        '
        'Unread
        '
        Me.Unread.AccessibleDescription = Nothing
        Me.Unread.AccessibleName = Nothing
        resources.ApplyResources(Me.Unread, "Unread")
        Me.Unread.Name = "Unread"
        Me.SuperTooltip1.SetSuperTooltip(Me.Unread, Nothing)
        '
        'TotalItems
        '
        Me.TotalItems.AccessibleDescription = Nothing
        Me.TotalItems.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalItems, "TotalItems")
        Me.TotalItems.Name = "TotalItems"
        Me.SuperTooltip1.SetSuperTooltip(Me.TotalItems, Nothing)
        '
        'lblUnread
        '
        Me.lblUnread.AccessibleDescription = Nothing
        Me.lblUnread.AccessibleName = Nothing
        resources.ApplyResources(Me.lblUnread, "lblUnread")
        Me.lblUnread.Name = "lblUnread"
        Me.SuperTooltip1.SetSuperTooltip(Me.lblUnread, Nothing)
        '
        'lblTotal
        '
        Me.lblTotal.AccessibleDescription = Nothing
        Me.lblTotal.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTotal, "lblTotal")
        Me.lblTotal.Name = "lblTotal"
        Me.SuperTooltip1.SetSuperTooltip(Me.lblTotal, Nothing)
        '
        'lblFeedLink
        '
        Me.lblFeedLink.AccessibleDescription = Nothing
        Me.lblFeedLink.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFeedLink, "lblFeedLink")
        Me.lblFeedLink.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblFeedLink.LinkColor = System.Drawing.Color.DarkSlateGray
        Me.lblFeedLink.Name = "lblFeedLink"
        Me.SuperTooltip1.SetSuperTooltip(Me.lblFeedLink, Nothing)
        Me.lblFeedLink.TabStop = True
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = Nothing
        Me.Bar1.AccessibleName = Nothing
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.BackgroundImage = Nothing
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNextItem, Me.btnPreviousItem, Me.btnFirstItem, Me.btnLastItem, Me.btnSaveItem, Me.btnCopyItem, Me.btnPrintPreview, Me.btnPrint, Me.btnGlobalPaper, Me.btnFlagsEditor, Me.btnStyle, Me.btnAddStyleRSS})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SuperTooltip1.SetSuperTooltip(Me.Bar1, Nothing)
        Me.Bar1.TabStop = False
        '
        'btnNextItem
        '
        resources.ApplyResources(Me.btnNextItem, "btnNextItem")
        Me.btnNextItem.Image = Global.Hydra.My.Resources.Resources.buttondown_16x16
        Me.btnNextItem.ImagePaddingHorizontal = 8
        Me.btnNextItem.Name = "btnNextItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnNextItem, Nothing)
        '
        'btnPreviousItem
        '
        resources.ApplyResources(Me.btnPreviousItem, "btnPreviousItem")
        Me.btnPreviousItem.Image = Global.Hydra.My.Resources.Resources.buttonup_16x16
        Me.btnPreviousItem.ImagePaddingHorizontal = 8
        Me.btnPreviousItem.Name = "btnPreviousItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPreviousItem, Nothing)
        '
        'btnFirstItem
        '
        Me.btnFirstItem.BeginGroup = True
        resources.ApplyResources(Me.btnFirstItem, "btnFirstItem")
        Me.btnFirstItem.Image = Global.Hydra.My.Resources.Resources.buttonback_16x16
        Me.btnFirstItem.ImagePaddingHorizontal = 8
        Me.btnFirstItem.Name = "btnFirstItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnFirstItem, Nothing)
        '
        'btnLastItem
        '
        resources.ApplyResources(Me.btnLastItem, "btnLastItem")
        Me.btnLastItem.Image = Global.Hydra.My.Resources.Resources.buttonbluenext_16x16
        Me.btnLastItem.ImagePaddingHorizontal = 8
        Me.btnLastItem.Name = "btnLastItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnLastItem, Nothing)
        '
        'btnSaveItem
        '
        Me.btnSaveItem.BeginGroup = True
        resources.ApplyResources(Me.btnSaveItem, "btnSaveItem")
        Me.btnSaveItem.Image = Global.Hydra.My.Resources.Resources.save_alt
        Me.btnSaveItem.ImagePaddingHorizontal = 8
        Me.btnSaveItem.Name = "btnSaveItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSaveItem, Nothing)
        '
        'btnCopyItem
        '
        resources.ApplyResources(Me.btnCopyItem, "btnCopyItem")
        Me.btnCopyItem.Image = Global.Hydra.My.Resources.Resources.copy_16x16
        Me.btnCopyItem.ImagePaddingHorizontal = 8
        Me.btnCopyItem.Name = "btnCopyItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnCopyItem, Nothing)
        '
        'btnPrintPreview
        '
        resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
        Me.btnPrintPreview.Image = Global.Hydra.My.Resources.Resources.print_preview
        Me.btnPrintPreview.ImagePaddingHorizontal = 8
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrintPreview, Nothing)
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = Global.Hydra.My.Resources.Resources.printer1
        Me.btnPrint.ImagePaddingHorizontal = 8
        Me.btnPrint.Name = "btnPrint"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrint, Nothing)
        '
        'btnGlobalPaper
        '
        resources.ApplyResources(Me.btnGlobalPaper, "btnGlobalPaper")
        Me.btnGlobalPaper.Image = Global.Hydra.My.Resources.Resources.globe
        Me.btnGlobalPaper.ImagePaddingHorizontal = 8
        Me.btnGlobalPaper.Name = "btnGlobalPaper"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnGlobalPaper, Nothing)
        '
        'btnFlagsEditor
        '
        Me.btnFlagsEditor.BeginGroup = True
        Me.btnFlagsEditor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnFlagsEditor, "btnFlagsEditor")
        Me.btnFlagsEditor.Image = Global.Hydra.My.Resources.Resources.flag_blue
        Me.btnFlagsEditor.ImagePaddingHorizontal = 8
        Me.btnFlagsEditor.Name = "btnFlagsEditor"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnFlagsEditor, Nothing)
        '
        'btnStyle
        '
        Me.btnStyle.BeginGroup = True
        Me.btnStyle.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnStyle, "btnStyle")
        Me.btnStyle.Image = Global.Hydra.My.Resources.Resources.GT2_skinstudio
        Me.btnStyle.ImagePaddingHorizontal = 8
        Me.btnStyle.Name = "btnStyle"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnStyle, Nothing)
        '
        'btnAddStyleRSS
        '
        Me.btnAddStyleRSS.BeginGroup = True
        Me.btnAddStyleRSS.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnAddStyleRSS, "btnAddStyleRSS")
        Me.btnAddStyleRSS.Image = Global.Hydra.My.Resources.Resources.blank2
        Me.btnAddStyleRSS.ImagePaddingHorizontal = 8
        Me.btnAddStyleRSS.Name = "btnAddStyleRSS"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAddStyleRSS, Nothing)
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'wb
        '
        Me.wb.AccessibleDescription = Nothing
        Me.wb.AccessibleName = Nothing
        resources.ApplyResources(Me.wb, "wb")
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.SuperTooltip1.SetSuperTooltip(Me.wb, Nothing)
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleDescription = Nothing
        Me.PanelControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelControl1, "PanelControl1")
        Me.PanelControl1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelControl1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelControl1.Controls.Add(Me.lblFeedLink)
        Me.PanelControl1.Controls.Add(Me.lblUnread)
        Me.PanelControl1.Controls.Add(Me.lblTotal)
        Me.PanelControl1.Controls.Add(Me.TotalItems)
        Me.PanelControl1.Controls.Add(Me.Unread)
        Me.PanelControl1.Font = Nothing
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelControl1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelControl1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelControl1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelControl1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelControl1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelControl1.Style.GradientAngle = 90
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelControl1, Nothing)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.AccessibleDescription = Nothing
        Me.SplitContainer1.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.BackgroundImage = Nothing
        Me.SplitContainer1.Font = Nothing
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AccessibleDescription = Nothing
        Me.SplitContainer1.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1.Panel1, "SplitContainer1.Panel1")
        Me.SplitContainer1.Panel1.BackgroundImage = Nothing
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelControl1)
        Me.SplitContainer1.Panel1.Font = Nothing
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1.Panel1, Nothing)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AccessibleDescription = Nothing
        Me.SplitContainer1.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.BackgroundImage = Nothing
        Me.SplitContainer1.Panel2.Controls.Add(Me.wb)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Bar1)
        Me.SplitContainer1.Panel2.Font = Nothing
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1.Panel2, Nothing)
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1, Nothing)
        '
        'frmRSS
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.msgMarkItemAsUnread)
        Me.Controls.Add(Me.msgMarkItemAsRead)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = Nothing
        Me.Name = "frmRSS"
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblFeedLink As System.Windows.Forms.LinkLabel
    Friend WithEvents lblUnread As System.Windows.Forms.Label
    Friend WithEvents Unread As System.Windows.Forms.Label
    Friend WithEvents TotalItems As System.Windows.Forms.Label
    Friend WithEvents imgFeed As System.Windows.Forms.ImageList
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGlobalPaper As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents wb As Hydra.exBrowser
    Friend WithEvents btnStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents bContextRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSetFlag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddRSSUrlToFavorites As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnMarkRead As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFlagsEditor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddStyleRSS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents msgMarkItemAsUnread As System.Windows.Forms.Label
    Friend WithEvents msgMarkItemAsRead As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLink As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents colReceived As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCategory As System.Windows.Forms.ColumnHeader

End Class
