<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSVirtual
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSVirtual))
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
        Me.btnFlagsEditor = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle = New DevComponents.DotNetBar.ButtonItem()
        Me.TotalItems = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.colTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLink = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colAuthor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colReceived = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colModified = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colCategory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.imgFeed = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.bContextRSS = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMarkRead = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSetFlag = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddRSSUrlToFavorites = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.wb = New exBrowser(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Bar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.Bar1.Font = Nothing
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNextItem, Me.btnPreviousItem, Me.btnFirstItem, Me.btnLastItem, Me.btnSaveItem, Me.btnCopyItem, Me.btnPrintPreview, Me.btnPrint, Me.btnFlagsEditor, Me.btnStyle})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SuperTooltip1.SetSuperTooltip(Me.Bar1, Nothing)
        Me.Bar1.TabStop = False
        '
        'btnNextItem
        '
        resources.ApplyResources(Me.btnNextItem, "btnNextItem")
        Me.btnNextItem.Image = My.Resources.buttondown_16x16
        Me.btnNextItem.ImagePaddingHorizontal = 8
        Me.btnNextItem.Name = "btnNextItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnNextItem, Nothing)
        '
        'btnPreviousItem
        '
        resources.ApplyResources(Me.btnPreviousItem, "btnPreviousItem")
        Me.btnPreviousItem.Image = My.Resources.buttonup_16x16
        Me.btnPreviousItem.ImagePaddingHorizontal = 8
        Me.btnPreviousItem.Name = "btnPreviousItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPreviousItem, Nothing)
        '
        'btnFirstItem
        '
        Me.btnFirstItem.BeginGroup = True
        resources.ApplyResources(Me.btnFirstItem, "btnFirstItem")
        Me.btnFirstItem.Image = My.Resources.buttonback_16x16
        Me.btnFirstItem.ImagePaddingHorizontal = 8
        Me.btnFirstItem.Name = "btnFirstItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnFirstItem, Nothing)
        '
        'btnLastItem
        '
        resources.ApplyResources(Me.btnLastItem, "btnLastItem")
        Me.btnLastItem.Image = My.Resources.buttonbluenext_16x16
        Me.btnLastItem.ImagePaddingHorizontal = 8
        Me.btnLastItem.Name = "btnLastItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnLastItem, Nothing)
        '
        'btnSaveItem
        '
        Me.btnSaveItem.BeginGroup = True
        resources.ApplyResources(Me.btnSaveItem, "btnSaveItem")
        Me.btnSaveItem.Image = My.Resources.save_alt
        Me.btnSaveItem.ImagePaddingHorizontal = 8
        Me.btnSaveItem.Name = "btnSaveItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSaveItem, Nothing)
        '
        'btnCopyItem
        '
        resources.ApplyResources(Me.btnCopyItem, "btnCopyItem")
        Me.btnCopyItem.Image = My.Resources.copy_16x16
        Me.btnCopyItem.ImagePaddingHorizontal = 8
        Me.btnCopyItem.Name = "btnCopyItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnCopyItem, Nothing)
        '
        'btnPrintPreview
        '
        resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
        Me.btnPrintPreview.Image = My.Resources.print_preview
        Me.btnPrintPreview.ImagePaddingHorizontal = 8
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrintPreview, Nothing)
        '
        'btnPrint
        '
        resources.ApplyResources(Me.btnPrint, "btnPrint")
        Me.btnPrint.Image = My.Resources.printer1
        Me.btnPrint.ImagePaddingHorizontal = 8
        Me.btnPrint.Name = "btnPrint"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrint, Nothing)
        '
        'btnFlagsEditor
        '
        Me.btnFlagsEditor.BeginGroup = True
        Me.btnFlagsEditor.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnFlagsEditor, "btnFlagsEditor")
        Me.btnFlagsEditor.Image = My.Resources.flag_blue
        Me.btnFlagsEditor.ImagePaddingHorizontal = 8
        Me.btnFlagsEditor.Name = "btnFlagsEditor"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnFlagsEditor, Nothing)
        '
        'btnStyle
        '
        Me.btnStyle.BeginGroup = True
        Me.btnStyle.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnStyle, "btnStyle")
        Me.btnStyle.Image = My.Resources.GT2_skinstudio
        Me.btnStyle.ImagePaddingHorizontal = 8
        Me.btnStyle.Name = "btnStyle"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnStyle, Nothing)
        '
        'TotalItems
        '
        Me.TotalItems.AccessibleDescription = Nothing
        Me.TotalItems.AccessibleName = Nothing
        resources.ApplyResources(Me.TotalItems, "TotalItems")
        Me.TotalItems.Name = "TotalItems"
        Me.SuperTooltip1.SetSuperTooltip(Me.TotalItems, Nothing)
        '
        'lblTotal
        '
        Me.lblTotal.AccessibleDescription = Nothing
        Me.lblTotal.AccessibleName = Nothing
        resources.ApplyResources(Me.lblTotal, "lblTotal")
        Me.lblTotal.Name = "lblTotal"
        Me.SuperTooltip1.SetSuperTooltip(Me.lblTotal, Nothing)
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'ListView1
        '
        Me.ListView1.AccessibleDescription = Nothing
        Me.ListView1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.BackgroundImage = Nothing
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTitle, Me.colLink, Me.colDate, Me.colAuthor, Me.colReceived, Me.colModified, Me.colCategory})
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
        'ContextMenuBar1
        '
        resources.ApplyResources(Me.ContextMenuBar1, "ContextMenuBar1")
        Me.ContextMenuBar1.Font = Nothing
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1})
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SuperTooltip1.SetSuperTooltip(Me.ContextMenuBar1, Nothing)
        Me.ContextMenuBar1.TabStop = False
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        resources.ApplyResources(Me.ButtonItem1, "ButtonItem1")
        Me.ButtonItem1.ImagePaddingHorizontal = 8
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6})
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem1, Nothing)
        '
        'ButtonItem2
        '
        resources.ApplyResources(Me.ButtonItem2, "ButtonItem2")
        Me.ButtonItem2.Image = My.Resources.contacts
        Me.ButtonItem2.ImagePaddingHorizontal = 8
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem2, Nothing)
        '
        'ButtonItem4
        '
        resources.ApplyResources(Me.ButtonItem4, "ButtonItem4")
        Me.ButtonItem4.Image = My.Resources.flag_blue
        Me.ButtonItem4.ImagePaddingHorizontal = 8
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem4, Nothing)
        '
        'ButtonItem5
        '
        Me.ButtonItem5.BeginGroup = True
        resources.ApplyResources(Me.ButtonItem5, "ButtonItem5")
        Me.ButtonItem5.Image = My.Resources.favorites_16x16
        Me.ButtonItem5.ImagePaddingHorizontal = 8
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem5, Nothing)
        '
        'ButtonItem6
        '
        resources.ApplyResources(Me.ButtonItem6, "ButtonItem6")
        Me.ButtonItem6.Image = My.Resources.print_preview
        Me.ButtonItem6.ImagePaddingHorizontal = 8
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem6, Nothing)
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ListView1)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.Font = Nothing
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx1, Nothing)
        '
        'PanelEx2
        '
        Me.PanelEx2.AccessibleDescription = Nothing
        Me.PanelEx2.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx2, "PanelEx2")
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.TotalItems)
        Me.PanelEx2.Controls.Add(Me.lblFeedLink)
        Me.PanelEx2.Controls.Add(Me.lblTotal)
        Me.PanelEx2.Font = Nothing
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx2, Nothing)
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
        Me.btnMarkRead.Image = My.Resources.contacts
        Me.btnMarkRead.ImagePaddingHorizontal = 8
        Me.btnMarkRead.Name = "btnMarkRead"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnMarkRead, Nothing)
        '
        'btnSetFlag
        '
        resources.ApplyResources(Me.btnSetFlag, "btnSetFlag")
        Me.btnSetFlag.Image = My.Resources.flag_blue
        Me.btnSetFlag.ImagePaddingHorizontal = 8
        Me.btnSetFlag.Name = "btnSetFlag"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSetFlag, Nothing)
        '
        'btnAddRSSUrlToFavorites
        '
        Me.btnAddRSSUrlToFavorites.BeginGroup = True
        resources.ApplyResources(Me.btnAddRSSUrlToFavorites, "btnAddRSSUrlToFavorites")
        Me.btnAddRSSUrlToFavorites.Image = My.Resources.favorites_16x16
        Me.btnAddRSSUrlToFavorites.ImagePaddingHorizontal = 8
        Me.btnAddRSSUrlToFavorites.Name = "btnAddRSSUrlToFavorites"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAddRSSUrlToFavorites, Nothing)
        '
        'ButtonItem3
        '
        resources.ApplyResources(Me.ButtonItem3, "ButtonItem3")
        Me.ButtonItem3.Image = My.Resources.print_preview
        Me.ButtonItem3.ImagePaddingHorizontal = 8
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.SuperTooltip1.SetSuperTooltip(Me.ButtonItem3, Nothing)
        '
        'PanelEx3
        '
        Me.PanelEx3.AccessibleDescription = Nothing
        Me.PanelEx3.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx3, "PanelEx3")
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.wb)
        Me.PanelEx3.Controls.Add(Me.Bar1)
        Me.PanelEx3.Font = Nothing
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx3, Nothing)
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.PanelEx1)
        Me.SplitContainer1.Panel1.Font = Nothing
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1.Panel1, Nothing)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AccessibleDescription = Nothing
        Me.SplitContainer1.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.SplitContainer1.Panel2, "SplitContainer1.Panel2")
        Me.SplitContainer1.Panel2.BackgroundImage = Nothing
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelEx3)
        Me.SplitContainer1.Panel2.Font = Nothing
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1.Panel2, Nothing)
        Me.SuperTooltip1.SetSuperTooltip(Me.SplitContainer1, Nothing)
        '
        'RSSVirtual
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Font = Nothing
        Me.Name = "RSSVirtual"
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wb As Hydra.exBrowser
    Friend WithEvents lblFeedLink As System.Windows.Forms.LinkLabel
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFlagsEditor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TotalItems As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLink As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents colReceived As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents imgFeed As System.Windows.Forms.ImageList
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Private WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents bContextRSS As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnMarkRead As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSetFlag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddRSSUrlToFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
