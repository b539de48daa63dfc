<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddFavorites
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
        Dim URLLabel As System.Windows.Forms.Label
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim UserIDLabel As System.Windows.Forms.Label
        Dim ActiveLabel As System.Windows.Forms.Label
        Dim FavGroupIDLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddFavorites))
        Me.cbCategory = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbGroup = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txURL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txAlias = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.msgAddFavsDataMissing = New System.Windows.Forms.Label
        URLLabel = New System.Windows.Forms.Label
        DescriptionLabel = New System.Windows.Forms.Label
        UserIDLabel = New System.Windows.Forms.Label
        ActiveLabel = New System.Windows.Forms.Label
        FavGroupIDLabel = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'URLLabel
        '
        URLLabel.AccessibleDescription = Nothing
        URLLabel.AccessibleName = Nothing
        resources.ApplyResources(URLLabel, "URLLabel")
        URLLabel.Font = Nothing
        URLLabel.Name = "URLLabel"
        '
        'DescriptionLabel
        '
        DescriptionLabel.AccessibleDescription = Nothing
        DescriptionLabel.AccessibleName = Nothing
        resources.ApplyResources(DescriptionLabel, "DescriptionLabel")
        DescriptionLabel.Font = Nothing
        DescriptionLabel.Name = "DescriptionLabel"
        '
        'UserIDLabel
        '
        UserIDLabel.AccessibleDescription = Nothing
        UserIDLabel.AccessibleName = Nothing
        resources.ApplyResources(UserIDLabel, "UserIDLabel")
        UserIDLabel.Font = Nothing
        UserIDLabel.Name = "UserIDLabel"
        '
        'ActiveLabel
        '
        ActiveLabel.AccessibleDescription = Nothing
        ActiveLabel.AccessibleName = Nothing
        resources.ApplyResources(ActiveLabel, "ActiveLabel")
        ActiveLabel.Font = Nothing
        ActiveLabel.Name = "ActiveLabel"
        '
        'FavGroupIDLabel
        '
        FavGroupIDLabel.AccessibleDescription = Nothing
        FavGroupIDLabel.AccessibleName = Nothing
        resources.ApplyResources(FavGroupIDLabel, "FavGroupIDLabel")
        FavGroupIDLabel.Font = Nothing
        FavGroupIDLabel.Name = "FavGroupIDLabel"
        '
        'cbCategory
        '
        Me.cbCategory.AccessibleDescription = Nothing
        Me.cbCategory.AccessibleName = Nothing
        resources.ApplyResources(Me.cbCategory, "cbCategory")
        Me.cbCategory.BackgroundImage = Nothing
        Me.cbCategory.DisplayMember = "Text"
        Me.cbCategory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbCategory.Font = Nothing
        Me.cbCategory.FormattingEnabled = True
        Me.cbCategory.Name = "cbCategory"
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
        'txTitle
        '
        Me.txTitle.AccessibleDescription = Nothing
        Me.txTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txTitle, "txTitle")
        Me.txTitle.BackgroundImage = Nothing
        Me.txTitle.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txTitle.ButtonCustom.DisplayPosition = CType(resources.GetObject("txTitle.ButtonCustom.DisplayPosition"), Integer)
        Me.txTitle.ButtonCustom.Image = Nothing
        Me.txTitle.ButtonCustom.Text = resources.GetString("txTitle.ButtonCustom.Text")
        '
        '
        '
        Me.txTitle.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txTitle.ButtonCustom2.DisplayPosition"), Integer)
        Me.txTitle.ButtonCustom2.Image = Nothing
        Me.txTitle.ButtonCustom2.Text = resources.GetString("txTitle.ButtonCustom2.Text")
        Me.txTitle.Font = Nothing
        Me.txTitle.Name = "txTitle"
        '
        'txURL
        '
        Me.txURL.AccessibleDescription = Nothing
        Me.txURL.AccessibleName = Nothing
        resources.ApplyResources(Me.txURL, "txURL")
        Me.txURL.BackgroundImage = Nothing
        Me.txURL.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txURL.ButtonCustom.DisplayPosition = CType(resources.GetObject("txURL.ButtonCustom.DisplayPosition"), Integer)
        Me.txURL.ButtonCustom.Image = Nothing
        Me.txURL.ButtonCustom.Text = resources.GetString("txURL.ButtonCustom.Text")
        '
        '
        '
        Me.txURL.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txURL.ButtonCustom2.DisplayPosition"), Integer)
        Me.txURL.ButtonCustom2.Image = Nothing
        Me.txURL.ButtonCustom2.Text = resources.GetString("txURL.ButtonCustom2.Text")
        Me.txURL.Font = Nothing
        Me.txURL.Name = "txURL"
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = Nothing
        Me.txAlias.AccessibleName = Nothing
        resources.ApplyResources(Me.txAlias, "txAlias")
        Me.txAlias.BackgroundImage = Nothing
        Me.txAlias.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txAlias.ButtonCustom.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom.Image = Nothing
        Me.txAlias.ButtonCustom.Text = resources.GetString("txAlias.ButtonCustom.Text")
        '
        '
        '
        Me.txAlias.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom2.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom2.Image = Nothing
        Me.txAlias.ButtonCustom2.Text = resources.GetString("txAlias.ButtonCustom2.Text")
        Me.txAlias.Font = Nothing
        Me.txAlias.Name = "txAlias"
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
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.PanelEx1.Controls.Add(Me.Label1)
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
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = Global.Hydra.My.Resources.Resources.Web32
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'msgAddFavsDataMissing
        '
        Me.msgAddFavsDataMissing.AccessibleDescription = Nothing
        Me.msgAddFavsDataMissing.AccessibleName = Nothing
        resources.ApplyResources(Me.msgAddFavsDataMissing, "msgAddFavsDataMissing")
        Me.msgAddFavsDataMissing.Font = Nothing
        Me.msgAddFavsDataMissing.Name = "msgAddFavsDataMissing"
        '
        'AddFavorites
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgAddFavsDataMissing)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txAlias)
        Me.Controls.Add(Me.txURL)
        Me.Controls.Add(Me.txTitle)
        Me.Controls.Add(Me.cbGroup)
        Me.Controls.Add(Me.cbCategory)
        Me.Controls.Add(FavGroupIDLabel)
        Me.Controls.Add(ActiveLabel)
        Me.Controls.Add(UserIDLabel)
        Me.Controls.Add(DescriptionLabel)
        Me.Controls.Add(URLLabel)
        Me.Font = Nothing
        Me.Name = "AddFavorites"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbCategory As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbGroup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txURL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txAlias As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents msgAddFavsDataMissing As System.Windows.Forms.Label
End Class
