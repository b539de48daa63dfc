<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSAddFeed
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim AddressLabel As System.Windows.Forms.Label
        Dim DescriptionLabel As System.Windows.Forms.Label
        Dim UsernameLabel1 As System.Windows.Forms.Label
        Dim PasswordLabel As System.Windows.Forms.Label
        Dim TypeLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSAddFeed))
        Me.txPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txUsername = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.txRSSUrl = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txRssFeedDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lkpType = New System.Windows.Forms.ComboBox
        Me.txRefresh = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txKeepItems = New DevComponents.DotNetBar.Controls.TextBoxX
        AddressLabel = New System.Windows.Forms.Label
        DescriptionLabel = New System.Windows.Forms.Label
        UsernameLabel1 = New System.Windows.Forms.Label
        PasswordLabel = New System.Windows.Forms.Label
        TypeLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'AddressLabel
        '
        AddressLabel.AccessibleDescription = Nothing
        AddressLabel.AccessibleName = Nothing
        resources.ApplyResources(AddressLabel, "AddressLabel")
        AddressLabel.Font = Nothing
        AddressLabel.Name = "AddressLabel"
        '
        'DescriptionLabel
        '
        DescriptionLabel.AccessibleDescription = Nothing
        DescriptionLabel.AccessibleName = Nothing
        resources.ApplyResources(DescriptionLabel, "DescriptionLabel")
        DescriptionLabel.Font = Nothing
        DescriptionLabel.Name = "DescriptionLabel"
        '
        'UsernameLabel1
        '
        UsernameLabel1.AccessibleDescription = Nothing
        UsernameLabel1.AccessibleName = Nothing
        resources.ApplyResources(UsernameLabel1, "UsernameLabel1")
        UsernameLabel1.Font = Nothing
        UsernameLabel1.Name = "UsernameLabel1"
        '
        'PasswordLabel
        '
        PasswordLabel.AccessibleDescription = Nothing
        PasswordLabel.AccessibleName = Nothing
        resources.ApplyResources(PasswordLabel, "PasswordLabel")
        PasswordLabel.Font = Nothing
        PasswordLabel.Name = "PasswordLabel"
        '
        'TypeLabel
        '
        TypeLabel.AccessibleDescription = Nothing
        TypeLabel.AccessibleName = Nothing
        resources.ApplyResources(TypeLabel, "TypeLabel")
        TypeLabel.Font = Nothing
        TypeLabel.Name = "TypeLabel"
        '
        'Label1
        '
        Label1.AccessibleDescription = Nothing
        Label1.AccessibleName = Nothing
        resources.ApplyResources(Label1, "Label1")
        Label1.Font = Nothing
        Label1.Name = "Label1"
        '
        'Label2
        '
        Label2.AccessibleDescription = Nothing
        Label2.AccessibleName = Nothing
        resources.ApplyResources(Label2, "Label2")
        Label2.Font = Nothing
        Label2.Name = "Label2"
        '
        'Label3
        '
        Label3.AccessibleDescription = Nothing
        Label3.AccessibleName = Nothing
        resources.ApplyResources(Label3, "Label3")
        Label3.Font = Nothing
        Label3.Name = "Label3"
        '
        'Label4
        '
        Label4.AccessibleDescription = Nothing
        Label4.AccessibleName = Nothing
        resources.ApplyResources(Label4, "Label4")
        Label4.Font = Nothing
        Label4.Name = "Label4"
        '
        'Label5
        '
        Label5.AccessibleDescription = Nothing
        Label5.AccessibleName = Nothing
        resources.ApplyResources(Label5, "Label5")
        Label5.Font = Nothing
        Label5.Name = "Label5"
        '
        'txPassword
        '
        Me.txPassword.AccessibleDescription = Nothing
        Me.txPassword.AccessibleName = Nothing
        resources.ApplyResources(Me.txPassword, "txPassword")
        Me.txPassword.BackgroundImage = Nothing
        '
        '
        '
        Me.txPassword.Border.Class = "TextBoxBorder"
        Me.txPassword.ButtonCustom.DisplayPosition = CType(resources.GetObject("txPassword.ButtonCustom.DisplayPosition"), Integer)
        Me.txPassword.ButtonCustom.Image = Nothing
        Me.txPassword.ButtonCustom.Text = resources.GetString("txPassword.ButtonCustom.Text")
        Me.txPassword.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txPassword.ButtonCustom2.DisplayPosition"), Integer)
        Me.txPassword.ButtonCustom2.Image = Nothing
        Me.txPassword.ButtonCustom2.Text = resources.GetString("txPassword.ButtonCustom2.Text")
        Me.txPassword.Font = Nothing
        Me.txPassword.Name = "txPassword"
        '
        'txUsername
        '
        Me.txUsername.AccessibleDescription = Nothing
        Me.txUsername.AccessibleName = Nothing
        resources.ApplyResources(Me.txUsername, "txUsername")
        Me.txUsername.BackgroundImage = Nothing
        '
        '
        '
        Me.txUsername.Border.Class = "TextBoxBorder"
        Me.txUsername.ButtonCustom.DisplayPosition = CType(resources.GetObject("txUsername.ButtonCustom.DisplayPosition"), Integer)
        Me.txUsername.ButtonCustom.Image = Nothing
        Me.txUsername.ButtonCustom.Text = resources.GetString("txUsername.ButtonCustom.Text")
        Me.txUsername.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txUsername.ButtonCustom2.DisplayPosition"), Integer)
        Me.txUsername.ButtonCustom2.Image = Nothing
        Me.txUsername.ButtonCustom2.Text = resources.GetString("txUsername.ButtonCustom2.Text")
        Me.txUsername.Font = Nothing
        Me.txUsername.Name = "txUsername"
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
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
        'txRSSUrl
        '
        Me.txRSSUrl.AccessibleDescription = Nothing
        Me.txRSSUrl.AccessibleName = Nothing
        resources.ApplyResources(Me.txRSSUrl, "txRSSUrl")
        Me.txRSSUrl.BackgroundImage = Nothing
        '
        '
        '
        Me.txRSSUrl.Border.Class = "TextBoxBorder"
        Me.txRSSUrl.ButtonCustom.DisplayPosition = CType(resources.GetObject("txRSSUrl.ButtonCustom.DisplayPosition"), Integer)
        Me.txRSSUrl.ButtonCustom.Image = Nothing
        Me.txRSSUrl.ButtonCustom.Text = resources.GetString("txRSSUrl.ButtonCustom.Text")
        Me.txRSSUrl.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txRSSUrl.ButtonCustom2.DisplayPosition"), Integer)
        Me.txRSSUrl.ButtonCustom2.Image = Nothing
        Me.txRSSUrl.ButtonCustom2.Text = resources.GetString("txRSSUrl.ButtonCustom2.Text")
        Me.txRSSUrl.Font = Nothing
        Me.txRSSUrl.Name = "txRSSUrl"
        '
        'txRssFeedDescription
        '
        Me.txRssFeedDescription.AccessibleDescription = Nothing
        Me.txRssFeedDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txRssFeedDescription, "txRssFeedDescription")
        Me.txRssFeedDescription.BackgroundImage = Nothing
        '
        '
        '
        Me.txRssFeedDescription.Border.Class = "TextBoxBorder"
        Me.txRssFeedDescription.ButtonCustom.DisplayPosition = CType(resources.GetObject("txRssFeedDescription.ButtonCustom.DisplayPosition"), Integer)
        Me.txRssFeedDescription.ButtonCustom.Image = Nothing
        Me.txRssFeedDescription.ButtonCustom.Text = resources.GetString("txRssFeedDescription.ButtonCustom.Text")
        Me.txRssFeedDescription.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txRssFeedDescription.ButtonCustom2.DisplayPosition"), Integer)
        Me.txRssFeedDescription.ButtonCustom2.Image = Nothing
        Me.txRssFeedDescription.ButtonCustom2.Text = resources.GetString("txRssFeedDescription.ButtonCustom2.Text")
        Me.txRssFeedDescription.Font = Nothing
        Me.txRssFeedDescription.Name = "txRssFeedDescription"
        '
        'lkpType
        '
        Me.lkpType.AccessibleDescription = Nothing
        Me.lkpType.AccessibleName = Nothing
        resources.ApplyResources(Me.lkpType, "lkpType")
        Me.lkpType.BackgroundImage = Nothing
        Me.lkpType.Font = Nothing
        Me.lkpType.FormattingEnabled = True
        Me.lkpType.Name = "lkpType"
        '
        'txRefresh
        '
        Me.txRefresh.AccessibleDescription = Nothing
        Me.txRefresh.AccessibleName = Nothing
        resources.ApplyResources(Me.txRefresh, "txRefresh")
        Me.txRefresh.BackgroundImage = Nothing
        '
        '
        '
        Me.txRefresh.Border.Class = "TextBoxBorder"
        Me.txRefresh.ButtonCustom.DisplayPosition = CType(resources.GetObject("txRefresh.ButtonCustom.DisplayPosition"), Integer)
        Me.txRefresh.ButtonCustom.Image = Nothing
        Me.txRefresh.ButtonCustom.Text = resources.GetString("txRefresh.ButtonCustom.Text")
        Me.txRefresh.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txRefresh.ButtonCustom2.DisplayPosition"), Integer)
        Me.txRefresh.ButtonCustom2.Image = Nothing
        Me.txRefresh.ButtonCustom2.Text = resources.GetString("txRefresh.ButtonCustom2.Text")
        Me.txRefresh.Font = Nothing
        Me.txRefresh.Name = "txRefresh"
        '
        'txKeepItems
        '
        Me.txKeepItems.AccessibleDescription = Nothing
        Me.txKeepItems.AccessibleName = Nothing
        resources.ApplyResources(Me.txKeepItems, "txKeepItems")
        Me.txKeepItems.BackgroundImage = Nothing
        '
        '
        '
        Me.txKeepItems.Border.Class = "TextBoxBorder"
        Me.txKeepItems.ButtonCustom.DisplayPosition = CType(resources.GetObject("txKeepItems.ButtonCustom.DisplayPosition"), Integer)
        Me.txKeepItems.ButtonCustom.Image = Nothing
        Me.txKeepItems.ButtonCustom.Text = resources.GetString("txKeepItems.ButtonCustom.Text")
        Me.txKeepItems.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txKeepItems.ButtonCustom2.DisplayPosition"), Integer)
        Me.txKeepItems.ButtonCustom2.Image = Nothing
        Me.txKeepItems.ButtonCustom2.Text = resources.GetString("txKeepItems.ButtonCustom2.Text")
        Me.txKeepItems.Font = Nothing
        Me.txKeepItems.Name = "txKeepItems"
        '
        'RSSAddFeed
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Label5)
        Me.Controls.Add(Label4)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.txKeepItems)
        Me.Controls.Add(Me.txRefresh)
        Me.Controls.Add(Me.lkpType)
        Me.Controls.Add(Me.txRssFeedDescription)
        Me.Controls.Add(Me.txRSSUrl)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txUsername)
        Me.Controls.Add(Me.txPassword)
        Me.Controls.Add(TypeLabel)
        Me.Controls.Add(DescriptionLabel)
        Me.Controls.Add(AddressLabel)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RSSAddFeed"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txUsername As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txRSSUrl As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txRssFeedDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lkpType As System.Windows.Forms.ComboBox
    Friend WithEvents txRefresh As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txKeepItems As DevComponents.DotNetBar.Controls.TextBoxX

End Class
