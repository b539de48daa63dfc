<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bookmarklets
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bookmarklets))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.treeItems = New System.Windows.Forms.TreeView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.txSource = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cbGroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkCanAutorun = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAutorun = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAddToPopup = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgURLs = New System.Windows.Forms.DataGridView()
        Me.URLs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNew = New DevComponents.DotNetBar.ButtonX()
        Me.imglstBookmarklets = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine()
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine()
        Me.msgBookmarkletSaveChanges = New System.Windows.Forms.Label()
        Me.PanelEx1.SuspendLayout()
        CType(Me.dgURLs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.treeItems)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.StraightLine1)
        Me.PanelEx1.Controls.Add(Me.ButtonX3)
        Me.PanelEx1.Font = Nothing
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'treeItems
        '
        Me.treeItems.AccessibleDescription = Nothing
        Me.treeItems.AccessibleName = Nothing
        resources.ApplyResources(Me.treeItems, "treeItems")
        Me.treeItems.BackgroundImage = Nothing
        Me.treeItems.Font = Nothing
        Me.treeItems.Name = "treeItems"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'StraightLine1
        '
        Me.StraightLine1.AccessibleDescription = Nothing
        Me.StraightLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine1, "StraightLine1")
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.BackgroundImage = Nothing
        Me.StraightLine1.Font = Nothing
        Me.StraightLine1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine1.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Name = "StraightLine1"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleDescription = Nothing
        Me.ButtonX3.AccessibleName = Nothing
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX3, "ButtonX3")
        Me.ButtonX3.Font = Nothing
        Me.ButtonX3.Name = "ButtonX3"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Font = Nothing
        Me.ButtonX1.Name = "ButtonX1"
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Font = Nothing
        Me.btnSave.Name = "btnSave"
        '
        'txSource
        '
        Me.txSource.AccessibleDescription = Nothing
        Me.txSource.AccessibleName = Nothing
        resources.ApplyResources(Me.txSource, "txSource")
        Me.txSource.BackgroundImage = Nothing
        Me.txSource.Border.Class = "TextBoxBorder"
        Me.txSource.ButtonCustom.DisplayPosition = CType(resources.GetObject("txSource.ButtonCustom.DisplayPosition"), Integer)
        Me.txSource.ButtonCustom.Image = Nothing
        Me.txSource.ButtonCustom.Text = resources.GetString("txSource.ButtonCustom.Text")
        Me.txSource.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txSource.ButtonCustom2.DisplayPosition"), Integer)
        Me.txSource.ButtonCustom2.Image = Nothing
        Me.txSource.ButtonCustom2.Text = resources.GetString("txSource.ButtonCustom2.Text")
        Me.txSource.Font = Nothing
        Me.txSource.Name = "txSource"
        '
        'cbGroup
        '
        Me.cbGroup.AccessibleDescription = Nothing
        Me.cbGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.cbGroup, "cbGroup")
        Me.cbGroup.BackgroundImage = Nothing
        Me.cbGroup.DisplayMember = "Text"
        Me.cbGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbGroup.Font = Nothing
        Me.cbGroup.FormattingEnabled = True
        Me.cbGroup.Name = "cbGroup"
        '
        'txName
        '
        Me.txName.AccessibleDescription = Nothing
        Me.txName.AccessibleName = Nothing
        resources.ApplyResources(Me.txName, "txName")
        Me.txName.BackgroundImage = Nothing
        Me.txName.Border.Class = "TextBoxBorder"
        Me.txName.ButtonCustom.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom.DisplayPosition"), Integer)
        Me.txName.ButtonCustom.Image = Nothing
        Me.txName.ButtonCustom.Text = resources.GetString("txName.ButtonCustom.Text")
        Me.txName.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom2.DisplayPosition"), Integer)
        Me.txName.ButtonCustom2.Image = Nothing
        Me.txName.ButtonCustom2.Text = resources.GetString("txName.ButtonCustom2.Text")
        Me.txName.Font = Nothing
        Me.txName.Name = "txName"
        '
        'chkCanAutorun
        '
        Me.chkCanAutorun.AccessibleDescription = Nothing
        Me.chkCanAutorun.AccessibleName = Nothing
        resources.ApplyResources(Me.chkCanAutorun, "chkCanAutorun")
        Me.chkCanAutorun.BackgroundImage = Nothing
        Me.chkCanAutorun.Font = Nothing
        Me.chkCanAutorun.Name = "chkCanAutorun"
        '
        'chkAutorun
        '
        Me.chkAutorun.AccessibleDescription = Nothing
        Me.chkAutorun.AccessibleName = Nothing
        resources.ApplyResources(Me.chkAutorun, "chkAutorun")
        Me.chkAutorun.BackgroundImage = Nothing
        Me.chkAutorun.Font = Nothing
        Me.chkAutorun.Name = "chkAutorun"
        '
        'chkAddToPopup
        '
        Me.chkAddToPopup.AccessibleDescription = Nothing
        Me.chkAddToPopup.AccessibleName = Nothing
        resources.ApplyResources(Me.chkAddToPopup, "chkAddToPopup")
        Me.chkAddToPopup.BackgroundImage = Nothing
        Me.chkAddToPopup.Font = Nothing
        Me.chkAddToPopup.Name = "chkAddToPopup"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'dgURLs
        '
        Me.dgURLs.AccessibleDescription = Nothing
        Me.dgURLs.AccessibleName = Nothing
        resources.ApplyResources(Me.dgURLs, "dgURLs")
        Me.dgURLs.BackgroundColor = System.Drawing.Color.LightGray
        Me.dgURLs.BackgroundImage = Nothing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgURLs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgURLs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgURLs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.URLs})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgURLs.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgURLs.Font = Nothing
        Me.dgURLs.Name = "dgURLs"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgURLs.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        '
        'URLs
        '
        Me.URLs.FillWeight = 200.0!
        resources.ApplyResources(Me.URLs, "URLs")
        Me.URLs.Name = "URLs"
        '
        'btnNew
        '
        Me.btnNew.AccessibleDescription = Nothing
        Me.btnNew.AccessibleName = Nothing
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnNew, "btnNew")
        Me.btnNew.Font = Nothing
        Me.btnNew.Name = "btnNew"
        '
        'imglstBookmarklets
        '
        Me.imglstBookmarklets.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        resources.ApplyResources(Me.imglstBookmarklets, "imglstBookmarklets")
        Me.imglstBookmarklets.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.run2
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'StraightLine3
        '
        Me.StraightLine3.AccessibleDescription = Nothing
        Me.StraightLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine3, "StraightLine3")
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.BackgroundImage = Nothing
        Me.StraightLine3.Font = Nothing
        Me.StraightLine3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine3.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        '
        'StraightLine2
        '
        Me.StraightLine2.AccessibleDescription = Nothing
        Me.StraightLine2.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine2, "StraightLine2")
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.BackgroundImage = Nothing
        Me.StraightLine2.Font = Nothing
        Me.StraightLine2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine2.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine2.Name = "StraightLine2"
        '
        'msgBookmarkletSaveChanges
        '
        Me.msgBookmarkletSaveChanges.AccessibleDescription = Nothing
        Me.msgBookmarkletSaveChanges.AccessibleName = Nothing
        resources.ApplyResources(Me.msgBookmarkletSaveChanges, "msgBookmarkletSaveChanges")
        Me.msgBookmarkletSaveChanges.Font = Nothing
        Me.msgBookmarkletSaveChanges.Name = "msgBookmarkletSaveChanges"
        '
        'Bookmarklets
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgBookmarkletSaveChanges)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.dgURLs)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkAddToPopup)
        Me.Controls.Add(Me.chkAutorun)
        Me.Controls.Add(Me.chkCanAutorun)
        Me.Controls.Add(Me.txName)
        Me.Controls.Add(Me.cbGroup)
        Me.Controls.Add(Me.txSource)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = Nothing
        Me.Name = "Bookmarklets"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.dgURLs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txSource As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbGroup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkCanAutorun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAutorun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAddToPopup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents dgURLs As System.Windows.Forms.DataGridView
    Friend WithEvents URLs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents treeItems As System.Windows.Forms.TreeView
    Friend WithEvents imglstBookmarklets As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents msgBookmarkletSaveChanges As System.Windows.Forms.Label
End Class
