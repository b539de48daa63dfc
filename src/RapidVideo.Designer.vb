<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RapidVideo
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RapidVideo))
        Me.Context1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.context1_resume = New System.Windows.Forms.ToolStripMenuItem()
        Me.context1_pause = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.context1_del = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.context1_proxy = New System.Windows.Forms.ToolStripMenuItem()
        Me.context1_filename = New System.Windows.Forms.ToolStripMenuItem()
        Me.context1_properties = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Context_Task = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Context_Task_show = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Bar2 = New DevComponents.DotNetBar.Bar()
        Me.btnAdd1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPaste1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStartAll1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPauseAll1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit1 = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ListView1 = New Hydra.NoFlickerListview()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabDownloading = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(CType(resources.GetObject("ListView2.Columns"), Integer)), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(CType(resources.GetObject("ListView2.Columns1"), Integer)), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(CType(resources.GetObject("ListView2.Columns2"), Integer)), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(CType(resources.GetObject("ListView2.Columns3"), Integer)), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(CType(resources.GetObject("ListView2.Columns4"), Integer)), System.Windows.Forms.ColumnHeader)
        Me.Context2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPlayDownloaded = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteDownloaded = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabDownLoaded = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.msgDeleteFileAsWell = New System.Windows.Forms.Label()
        Me.Context1.SuspendLayout()
        Me.Context_Task.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.Context2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Context1
        '
        Me.Context1.AccessibleDescription = Nothing
        Me.Context1.AccessibleName = Nothing
        resources.ApplyResources(Me.Context1, "Context1")
        Me.Context1.BackgroundImage = Nothing
        Me.Context1.Font = Nothing
        Me.Context1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.context1_resume, Me.context1_pause, Me.ToolStripSeparator1, Me.context1_del, Me.ToolStripSeparator2, Me.context1_proxy, Me.context1_filename, Me.context1_properties})
        Me.Context1.Name = "Context1"
        '
        'context1_resume
        '
        Me.context1_resume.AccessibleDescription = Nothing
        Me.context1_resume.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_resume, "context1_resume")
        Me.context1_resume.BackgroundImage = Nothing
        Me.context1_resume.Name = "context1_resume"
        Me.context1_resume.ShortcutKeyDisplayString = Nothing
        '
        'context1_pause
        '
        Me.context1_pause.AccessibleDescription = Nothing
        Me.context1_pause.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_pause, "context1_pause")
        Me.context1_pause.BackgroundImage = Nothing
        Me.context1_pause.Name = "context1_pause"
        Me.context1_pause.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AccessibleDescription = Nothing
        Me.ToolStripSeparator1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'context1_del
        '
        Me.context1_del.AccessibleDescription = Nothing
        Me.context1_del.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_del, "context1_del")
        Me.context1_del.BackgroundImage = Nothing
        Me.context1_del.Name = "context1_del"
        Me.context1_del.ShortcutKeyDisplayString = Nothing
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AccessibleDescription = Nothing
        Me.ToolStripSeparator2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'context1_proxy
        '
        Me.context1_proxy.AccessibleDescription = Nothing
        Me.context1_proxy.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_proxy, "context1_proxy")
        Me.context1_proxy.BackgroundImage = Nothing
        Me.context1_proxy.Name = "context1_proxy"
        Me.context1_proxy.ShortcutKeyDisplayString = Nothing
        '
        'context1_filename
        '
        Me.context1_filename.AccessibleDescription = Nothing
        Me.context1_filename.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_filename, "context1_filename")
        Me.context1_filename.BackgroundImage = Nothing
        Me.context1_filename.Name = "context1_filename"
        Me.context1_filename.ShortcutKeyDisplayString = Nothing
        '
        'context1_properties
        '
        Me.context1_properties.AccessibleDescription = Nothing
        Me.context1_properties.AccessibleName = Nothing
        resources.ApplyResources(Me.context1_properties, "context1_properties")
        Me.context1_properties.BackgroundImage = Nothing
        Me.context1_properties.Name = "context1_properties"
        Me.context1_properties.ShortcutKeyDisplayString = Nothing
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        Me.NotifyIcon1.ContextMenuStrip = Me.Context_Task
        '
        'Context_Task
        '
        Me.Context_Task.AccessibleDescription = Nothing
        Me.Context_Task.AccessibleName = Nothing
        resources.ApplyResources(Me.Context_Task, "Context_Task")
        Me.Context_Task.BackgroundImage = Nothing
        Me.Context_Task.Font = Nothing
        Me.Context_Task.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Context_Task_show})
        Me.Context_Task.Name = "Context_Task"
        '
        'Context_Task_show
        '
        Me.Context_Task_show.AccessibleDescription = Nothing
        Me.Context_Task_show.AccessibleName = Nothing
        resources.ApplyResources(Me.Context_Task_show, "Context_Task_show")
        Me.Context_Task_show.BackgroundImage = Nothing
        Me.Context_Task_show.Image = My.Resources.Resources.basket
        Me.Context_Task_show.Name = "Context_Task_show"
        Me.Context_Task_show.ShortcutKeyDisplayString = Nothing
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        Me.ImageList1.Images.SetKeyName(1, "chart.png")
        Me.ImageList1.Images.SetKeyName(2, "home.png")
        Me.ImageList1.Images.SetKeyName(3, "web.png")
        Me.ImageList1.Images.SetKeyName(4, "clock.png")
        '
        'Bar2
        '
        Me.Bar2.AccessibleDescription = Nothing
        Me.Bar2.AccessibleName = Nothing
        resources.ApplyResources(Me.Bar2, "Bar2")
        Me.Bar2.BackgroundImage = Nothing
        Me.Bar2.Font = Nothing
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAdd1, Me.btnPaste1, Me.btnStartAll1, Me.btnPauseAll1, Me.btnExit1})
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Bar2.TabStop = False
        '
        'btnAdd1
        '
        Me.btnAdd1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnAdd1, "btnAdd1")
        Me.btnAdd1.Image = My.Resources.Resources.addRS
        Me.btnAdd1.ImagePaddingHorizontal = 8
        Me.btnAdd1.Name = "btnAdd1"
        '
        'btnPaste1
        '
        Me.btnPaste1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnPaste1, "btnPaste1")
        Me.btnPaste1.Image = My.Resources.Resources.paste
        Me.btnPaste1.ImagePaddingHorizontal = 8
        Me.btnPaste1.Name = "btnPaste1"
        '
        'btnStartAll1
        '
        Me.btnStartAll1.BeginGroup = True
        Me.btnStartAll1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnStartAll1, "btnStartAll1")
        Me.btnStartAll1.Image = My.Resources.Resources.forward3
        Me.btnStartAll1.ImagePaddingHorizontal = 8
        Me.btnStartAll1.Name = "btnStartAll1"
        '
        'btnPauseAll1
        '
        Me.btnPauseAll1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnPauseAll1, "btnPauseAll1")
        Me.btnPauseAll1.Image = My.Resources.Resources.pause
        Me.btnPauseAll1.ImagePaddingHorizontal = 8
        Me.btnPauseAll1.Name = "btnPauseAll1"
        '
        'btnExit1
        '
        Me.btnExit1.BeginGroup = True
        Me.btnExit1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        resources.ApplyResources(Me.btnExit1, "btnExit1")
        Me.btnExit1.Image = My.Resources.Resources.stoperror
        Me.btnExit1.ImagePaddingHorizontal = 8
        Me.btnExit1.Name = "btnExit1"
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Controls.Add(Me.TabControlPanel2)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.tabDownloading)
        Me.TabControl1.Tabs.Add(Me.tabDownLoaded)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.AccessibleDescription = Nothing
        Me.TabControlPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel1, "TabControlPanel1")
        Me.TabControlPanel1.Controls.Add(Me.ListView1)
        Me.TabControlPanel1.Font = Nothing
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabItem = Me.tabDownloading
        '
        'ListView1
        '
        Me.ListView1.AccessibleDescription = Nothing
        Me.ListView1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.BackgroundImage = Nothing
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView1.Font = Nothing
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'ColumnHeader5
        '
        resources.ApplyResources(Me.ColumnHeader5, "ColumnHeader5")
        '
        'ColumnHeader6
        '
        resources.ApplyResources(Me.ColumnHeader6, "ColumnHeader6")
        '
        'tabDownloading
        '
        Me.tabDownloading.AttachedControl = Me.TabControlPanel1
        Me.tabDownloading.Name = "tabDownloading"
        resources.ApplyResources(Me.tabDownloading, "tabDownloading")
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.AccessibleDescription = Nothing
        Me.TabControlPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel2, "TabControlPanel2")
        Me.TabControlPanel2.Controls.Add(Me.ListView2)
        Me.TabControlPanel2.Font = Nothing
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabItem = Me.tabDownLoaded
        '
        'ListView2
        '
        Me.ListView2.AccessibleDescription = Nothing
        Me.ListView2.AccessibleName = Nothing
        resources.ApplyResources(Me.ListView2, "ListView2")
        Me.ListView2.BackColor = System.Drawing.Color.Cornsilk
        Me.ListView2.BackgroundImage = Nothing
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17})
        Me.ListView2.ContextMenuStrip = Me.Context2
        Me.ListView2.Font = Nothing
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        resources.ApplyResources(Me.ColumnHeader13, "ColumnHeader13")
        '
        'ColumnHeader14
        '
        resources.ApplyResources(Me.ColumnHeader14, "ColumnHeader14")
        '
        'ColumnHeader15
        '
        resources.ApplyResources(Me.ColumnHeader15, "ColumnHeader15")
        '
        'ColumnHeader16
        '
        resources.ApplyResources(Me.ColumnHeader16, "ColumnHeader16")
        '
        'ColumnHeader17
        '
        resources.ApplyResources(Me.ColumnHeader17, "ColumnHeader17")
        '
        'Context2
        '
        Me.Context2.AccessibleDescription = Nothing
        Me.Context2.AccessibleName = Nothing
        resources.ApplyResources(Me.Context2, "Context2")
        Me.Context2.BackgroundImage = Nothing
        Me.Context2.Font = Nothing
        Me.Context2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlayDownloaded, Me.mnuDeleteDownloaded})
        Me.Context2.Name = "Context1"
        '
        'mnuPlayDownloaded
        '
        Me.mnuPlayDownloaded.AccessibleDescription = Nothing
        Me.mnuPlayDownloaded.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuPlayDownloaded, "mnuPlayDownloaded")
        Me.mnuPlayDownloaded.BackgroundImage = Nothing
        Me.mnuPlayDownloaded.Name = "mnuPlayDownloaded"
        Me.mnuPlayDownloaded.ShortcutKeyDisplayString = Nothing
        '
        'mnuDeleteDownloaded
        '
        Me.mnuDeleteDownloaded.AccessibleDescription = Nothing
        Me.mnuDeleteDownloaded.AccessibleName = Nothing
        resources.ApplyResources(Me.mnuDeleteDownloaded, "mnuDeleteDownloaded")
        Me.mnuDeleteDownloaded.BackgroundImage = Nothing
        Me.mnuDeleteDownloaded.Name = "mnuDeleteDownloaded"
        Me.mnuDeleteDownloaded.ShortcutKeyDisplayString = Nothing
        '
        'tabDownLoaded
        '
        Me.tabDownLoaded.AttachedControl = Me.TabControlPanel2
        Me.tabDownLoaded.Name = "tabDownLoaded"
        resources.ApplyResources(Me.tabDownLoaded, "tabDownLoaded")
        '
        'msgDeleteFileAsWell
        '
        Me.msgDeleteFileAsWell.AccessibleDescription = Nothing
        Me.msgDeleteFileAsWell.AccessibleName = Nothing
        resources.ApplyResources(Me.msgDeleteFileAsWell, "msgDeleteFileAsWell")
        Me.msgDeleteFileAsWell.Font = Nothing
        Me.msgDeleteFileAsWell.Name = "msgDeleteFileAsWell"
        '
        'RapidVideo
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgDeleteFileAsWell)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Bar2)
        Me.Font = Nothing
        Me.Name = "RapidVideo"
        Me.Context1.ResumeLayout(False)
        Me.Context_Task.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.Context2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Context1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents context1_del As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents context1_proxy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents context1_filename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Context_Task As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Context_Task_show As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents context1_pause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents context1_resume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents context1_properties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnAdd1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPaste1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStartAll1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPauseAll1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ListView1 As Hydra.NoFlickerListview
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabDownloading As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabDownLoaded As DevComponents.DotNetBar.TabItem
    Friend WithEvents Context2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPlayDownloaded As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteDownloaded As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msgDeleteFileAsWell As System.Windows.Forms.Label

End Class
