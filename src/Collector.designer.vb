<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Collector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Collector))
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.btnFirstItem = New DevComponents.DotNetBar.ButtonItem
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem
        Me.btnNextItem = New DevComponents.DotNetBar.ButtonItem
        Me.btnLastItem = New DevComponents.DotNetBar.ButtonItem
        Me.btnMergeDocument = New DevComponents.DotNetBar.ButtonItem
        Me.btnDeleteItem = New DevComponents.DotNetBar.ButtonItem
        Me.btnClearAll = New DevComponents.DotNetBar.ButtonItem
        Me.btnPrintClip = New DevComponents.DotNetBar.ButtonItem
        Me.btnSaveDocument = New DevComponents.DotNetBar.ButtonItem
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.wb1 = New Hydra.exBrowser(Me.components)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.AccessibleDescription = Nothing
        Me.Bar1.AccessibleName = Nothing
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.BackgroundImage = Nothing
        Me.Bar1.FadeEffect = True
        Me.Bar1.Font = Nothing
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFirstItem, Me.btnPrevious, Me.btnNextItem, Me.btnLastItem, Me.btnMergeDocument, Me.btnDeleteItem, Me.btnClearAll, Me.btnPrintClip, Me.btnSaveDocument})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.SuperTooltip1.SetSuperTooltip(Me.Bar1, Nothing)
        Me.Bar1.TabStop = False
        '
        'btnFirstItem
        '
        resources.ApplyResources(Me.btnFirstItem, "btnFirstItem")
        Me.btnFirstItem.Image = My.Resources.Resources.leftarrow2
        Me.btnFirstItem.ImagePaddingHorizontal = 8
        Me.btnFirstItem.Name = "btnFirstItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnFirstItem, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnFirstItem.SuperTooltip"), resources.GetString("btnFirstItem.SuperTooltip1"), resources.GetString("btnFirstItem.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnFirstItem.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnPrevious
        '
        resources.ApplyResources(Me.btnPrevious, "btnPrevious")
        Me.btnPrevious.Image = My.Resources.Resources.leftarrow1
        Me.btnPrevious.ImagePaddingHorizontal = 8
        Me.btnPrevious.Name = "btnPrevious"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrevious, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnPrevious.SuperTooltip"), resources.GetString("btnPrevious.SuperTooltip1"), resources.GetString("btnPrevious.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnPrevious.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnNextItem
        '
        resources.ApplyResources(Me.btnNextItem, "btnNextItem")
        Me.btnNextItem.Image = My.Resources.Resources.rightarrow1
        Me.btnNextItem.ImagePaddingHorizontal = 8
        Me.btnNextItem.Name = "btnNextItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnNextItem, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnNextItem.SuperTooltip"), resources.GetString("btnNextItem.SuperTooltip1"), resources.GetString("btnNextItem.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnNextItem.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnLastItem
        '
        resources.ApplyResources(Me.btnLastItem, "btnLastItem")
        Me.btnLastItem.Image = My.Resources.Resources.rightarrow2
        Me.btnLastItem.ImagePaddingHorizontal = 8
        Me.btnLastItem.Name = "btnLastItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnLastItem, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnLastItem.SuperTooltip"), resources.GetString("btnLastItem.SuperTooltip1"), resources.GetString("btnLastItem.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnLastItem.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnMergeDocument
        '
        Me.btnMergeDocument.BeginGroup = True
        resources.ApplyResources(Me.btnMergeDocument, "btnMergeDocument")
        Me.btnMergeDocument.Image = My.Resources.Resources.Dossier_Document
        Me.btnMergeDocument.ImagePaddingHorizontal = 8
        Me.btnMergeDocument.Name = "btnMergeDocument"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnMergeDocument, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnMergeDocument.SuperTooltip"), resources.GetString("btnMergeDocument.SuperTooltip1"), resources.GetString("btnMergeDocument.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnMergeDocument.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.BeginGroup = True
        resources.ApplyResources(Me.btnDeleteItem, "btnDeleteItem")
        Me.btnDeleteItem.Image = My.Resources.Resources.Bin_empty
        Me.btnDeleteItem.ImagePaddingHorizontal = 8
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnDeleteItem, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnDeleteItem.SuperTooltip"), resources.GetString("btnDeleteItem.SuperTooltip1"), resources.GetString("btnDeleteItem.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnDeleteItem.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnClearAll
        '
        resources.ApplyResources(Me.btnClearAll, "btnClearAll")
        Me.btnClearAll.Image = My.Resources.Resources.clean
        Me.btnClearAll.ImagePaddingHorizontal = 8
        Me.btnClearAll.Name = "btnClearAll"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnClearAll, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnClearAll.SuperTooltip"), resources.GetString("btnClearAll.SuperTooltip1"), resources.GetString("btnClearAll.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnClearAll.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnPrintClip
        '
        Me.btnPrintClip.BeginGroup = True
        resources.ApplyResources(Me.btnPrintClip, "btnPrintClip")
        Me.btnPrintClip.Image = My.Resources.Resources.printer1
        Me.btnPrintClip.ImagePaddingHorizontal = 8
        Me.btnPrintClip.Name = "btnPrintClip"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnPrintClip, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnPrintClip.SuperTooltip"), resources.GetString("btnPrintClip.SuperTooltip1"), resources.GetString("btnPrintClip.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnPrintClip.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnSaveDocument
        '
        resources.ApplyResources(Me.btnSaveDocument, "btnSaveDocument")
        Me.btnSaveDocument.Image = My.Resources.Resources.save_alt
        Me.btnSaveDocument.ImagePaddingHorizontal = 8
        Me.btnSaveDocument.Name = "btnSaveDocument"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSaveDocument, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnSaveDocument.SuperTooltip"), resources.GetString("btnSaveDocument.SuperTooltip1"), resources.GetString("btnSaveDocument.SuperTooltip2"), Nothing, Nothing, CType(resources.GetObject("btnSaveDocument.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'wb1
        '
        Me.wb1.AccessibleDescription = Nothing
        Me.wb1.AccessibleName = Nothing
        resources.ApplyResources(Me.wb1, "wb1")
        Me.wb1.IsWebBrowserContextMenuEnabled = False
        Me.wb1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb1.Name = "wb1"
        Me.wb1.ScriptErrorsSuppressed = True
        Me.SuperTooltip1.SetSuperTooltip(Me.wb1, Nothing)
        Me.wb1.WebBrowserShortcutsEnabled = False
        '
        'Collector
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.wb1)
        Me.Controls.Add(Me.Bar1)
        Me.Font = Nothing
        Me.Name = "Collector"
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMergeDocument As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents btnDeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClearAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents wb1 As exBrowser
    Friend WithEvents btnPrintClip As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveDocument As DevComponents.DotNetBar.ButtonItem
End Class
