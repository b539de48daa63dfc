<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSChannelProperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSChannelProperties))
        Me.txUrl = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txPublishersURL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txUsername = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txCopyRight = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txRefreshInterval = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txPubDate = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txKeepLast = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkDownloadEnclosures = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txScheduledTime = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnUpdate = New DevComponents.DotNetBar.ButtonX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txUrl
        '
        Me.txUrl.AccessibleDescription = Nothing
        Me.txUrl.AccessibleName = Nothing
        resources.ApplyResources(Me.txUrl, "txUrl")
        Me.txUrl.BackgroundImage = Nothing
        '
        '
        '
        Me.txUrl.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txUrl.ButtonCustom.DisplayPosition = CType(resources.GetObject("txUrl.ButtonCustom.DisplayPosition"), Integer)
        Me.txUrl.ButtonCustom.Image = Nothing
        Me.txUrl.ButtonCustom.Text = resources.GetString("txUrl.ButtonCustom.Text")
        '
        '
        '
        Me.txUrl.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txUrl.ButtonCustom2.DisplayPosition"), Integer)
        Me.txUrl.ButtonCustom2.Image = Nothing
        Me.txUrl.ButtonCustom2.Text = resources.GetString("txUrl.ButtonCustom2.Text")
        Me.txUrl.Font = Nothing
        Me.txUrl.Name = "txUrl"
        '
        'txTitle
        '
        Me.txTitle.AccessibleDescription = Nothing
        Me.txTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txTitle, "txTitle")
        Me.txTitle.BackgroundImage = Nothing
        '
        '
        '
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
        'txDescription
        '
        Me.txDescription.AccessibleDescription = Nothing
        Me.txDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txDescription, "txDescription")
        Me.txDescription.BackgroundImage = Nothing
        '
        '
        '
        Me.txDescription.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txDescription.ButtonCustom.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom.DisplayPosition"), Integer)
        Me.txDescription.ButtonCustom.Image = Nothing
        Me.txDescription.ButtonCustom.Text = resources.GetString("txDescription.ButtonCustom.Text")
        '
        '
        '
        Me.txDescription.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom2.DisplayPosition"), Integer)
        Me.txDescription.ButtonCustom2.Image = Nothing
        Me.txDescription.ButtonCustom2.Text = resources.GetString("txDescription.ButtonCustom2.Text")
        Me.txDescription.Font = Nothing
        Me.txDescription.Name = "txDescription"
        '
        'txPublishersURL
        '
        Me.txPublishersURL.AccessibleDescription = Nothing
        Me.txPublishersURL.AccessibleName = Nothing
        resources.ApplyResources(Me.txPublishersURL, "txPublishersURL")
        Me.txPublishersURL.BackgroundImage = Nothing
        '
        '
        '
        Me.txPublishersURL.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txPublishersURL.ButtonCustom.DisplayPosition = CType(resources.GetObject("txPublishersURL.ButtonCustom.DisplayPosition"), Integer)
        Me.txPublishersURL.ButtonCustom.Image = Nothing
        Me.txPublishersURL.ButtonCustom.Text = resources.GetString("txPublishersURL.ButtonCustom.Text")
        '
        '
        '
        Me.txPublishersURL.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txPublishersURL.ButtonCustom2.DisplayPosition"), Integer)
        Me.txPublishersURL.ButtonCustom2.Image = Nothing
        Me.txPublishersURL.ButtonCustom2.Text = resources.GetString("txPublishersURL.ButtonCustom2.Text")
        Me.txPublishersURL.Font = Nothing
        Me.txPublishersURL.Name = "txPublishersURL"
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
        '
        '
        '
        Me.txUsername.ButtonCustom.DisplayPosition = CType(resources.GetObject("txUsername.ButtonCustom.DisplayPosition"), Integer)
        Me.txUsername.ButtonCustom.Image = Nothing
        Me.txUsername.ButtonCustom.Text = resources.GetString("txUsername.ButtonCustom.Text")
        '
        '
        '
        Me.txUsername.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txUsername.ButtonCustom2.DisplayPosition"), Integer)
        Me.txUsername.ButtonCustom2.Image = Nothing
        Me.txUsername.ButtonCustom2.Text = resources.GetString("txUsername.ButtonCustom2.Text")
        Me.txUsername.Font = Nothing
        Me.txUsername.Name = "txUsername"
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
        '
        '
        '
        Me.txPassword.ButtonCustom.DisplayPosition = CType(resources.GetObject("txPassword.ButtonCustom.DisplayPosition"), Integer)
        Me.txPassword.ButtonCustom.Image = Nothing
        Me.txPassword.ButtonCustom.Text = resources.GetString("txPassword.ButtonCustom.Text")
        '
        '
        '
        Me.txPassword.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txPassword.ButtonCustom2.DisplayPosition"), Integer)
        Me.txPassword.ButtonCustom2.Image = Nothing
        Me.txPassword.ButtonCustom2.Text = resources.GetString("txPassword.ButtonCustom2.Text")
        Me.txPassword.Font = Nothing
        Me.txPassword.Name = "txPassword"
        '
        'txCopyRight
        '
        Me.txCopyRight.AccessibleDescription = Nothing
        Me.txCopyRight.AccessibleName = Nothing
        resources.ApplyResources(Me.txCopyRight, "txCopyRight")
        Me.txCopyRight.BackgroundImage = Nothing
        '
        '
        '
        Me.txCopyRight.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txCopyRight.ButtonCustom.DisplayPosition = CType(resources.GetObject("txCopyRight.ButtonCustom.DisplayPosition"), Integer)
        Me.txCopyRight.ButtonCustom.Image = Nothing
        Me.txCopyRight.ButtonCustom.Text = resources.GetString("txCopyRight.ButtonCustom.Text")
        '
        '
        '
        Me.txCopyRight.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txCopyRight.ButtonCustom2.DisplayPosition"), Integer)
        Me.txCopyRight.ButtonCustom2.Image = Nothing
        Me.txCopyRight.ButtonCustom2.Text = resources.GetString("txCopyRight.ButtonCustom2.Text")
        Me.txCopyRight.Font = Nothing
        Me.txCopyRight.Name = "txCopyRight"
        '
        'txRefreshInterval
        '
        Me.txRefreshInterval.AccessibleDescription = Nothing
        Me.txRefreshInterval.AccessibleName = Nothing
        resources.ApplyResources(Me.txRefreshInterval, "txRefreshInterval")
        Me.txRefreshInterval.BackgroundImage = Nothing
        '
        '
        '
        Me.txRefreshInterval.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txRefreshInterval.ButtonCustom.DisplayPosition = CType(resources.GetObject("txRefreshInterval.ButtonCustom.DisplayPosition"), Integer)
        Me.txRefreshInterval.ButtonCustom.Image = Nothing
        Me.txRefreshInterval.ButtonCustom.Text = resources.GetString("txRefreshInterval.ButtonCustom.Text")
        '
        '
        '
        Me.txRefreshInterval.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txRefreshInterval.ButtonCustom2.DisplayPosition"), Integer)
        Me.txRefreshInterval.ButtonCustom2.Image = Nothing
        Me.txRefreshInterval.ButtonCustom2.Text = resources.GetString("txRefreshInterval.ButtonCustom2.Text")
        Me.txRefreshInterval.Font = Nothing
        Me.txRefreshInterval.Name = "txRefreshInterval"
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
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'txPubDate
        '
        Me.txPubDate.AccessibleDescription = Nothing
        Me.txPubDate.AccessibleName = Nothing
        resources.ApplyResources(Me.txPubDate, "txPubDate")
        Me.txPubDate.BackgroundImage = Nothing
        '
        '
        '
        Me.txPubDate.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txPubDate.ButtonCustom.DisplayPosition = CType(resources.GetObject("txPubDate.ButtonCustom.DisplayPosition"), Integer)
        Me.txPubDate.ButtonCustom.Image = Nothing
        Me.txPubDate.ButtonCustom.Text = resources.GetString("txPubDate.ButtonCustom.Text")
        '
        '
        '
        Me.txPubDate.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txPubDate.ButtonCustom2.DisplayPosition"), Integer)
        Me.txPubDate.ButtonCustom2.Image = Nothing
        Me.txPubDate.ButtonCustom2.Text = resources.GetString("txPubDate.ButtonCustom2.Text")
        Me.txPubDate.Font = Nothing
        Me.txPubDate.Name = "txPubDate"
        '
        'txKeepLast
        '
        Me.txKeepLast.AccessibleDescription = Nothing
        Me.txKeepLast.AccessibleName = Nothing
        resources.ApplyResources(Me.txKeepLast, "txKeepLast")
        Me.txKeepLast.BackgroundImage = Nothing
        '
        '
        '
        Me.txKeepLast.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txKeepLast.ButtonCustom.DisplayPosition = CType(resources.GetObject("txKeepLast.ButtonCustom.DisplayPosition"), Integer)
        Me.txKeepLast.ButtonCustom.Image = Nothing
        Me.txKeepLast.ButtonCustom.Text = resources.GetString("txKeepLast.ButtonCustom.Text")
        '
        '
        '
        Me.txKeepLast.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txKeepLast.ButtonCustom2.DisplayPosition"), Integer)
        Me.txKeepLast.ButtonCustom2.Image = Nothing
        Me.txKeepLast.ButtonCustom2.Text = resources.GetString("txKeepLast.ButtonCustom2.Text")
        Me.txKeepLast.Font = Nothing
        Me.txKeepLast.Name = "txKeepLast"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'chkDownloadEnclosures
        '
        Me.chkDownloadEnclosures.AccessibleDescription = Nothing
        Me.chkDownloadEnclosures.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDownloadEnclosures, "chkDownloadEnclosures")
        Me.chkDownloadEnclosures.BackgroundImage = Nothing
        Me.chkDownloadEnclosures.Font = Nothing
        Me.chkDownloadEnclosures.Name = "chkDownloadEnclosures"
        '
        'txScheduledTime
        '
        Me.txScheduledTime.AccessibleDescription = Nothing
        Me.txScheduledTime.AccessibleName = Nothing
        resources.ApplyResources(Me.txScheduledTime, "txScheduledTime")
        Me.txScheduledTime.BackgroundImage = Nothing
        '
        '
        '
        Me.txScheduledTime.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txScheduledTime.ButtonCustom.DisplayPosition = CType(resources.GetObject("txScheduledTime.ButtonCustom.DisplayPosition"), Integer)
        Me.txScheduledTime.ButtonCustom.Image = Nothing
        Me.txScheduledTime.ButtonCustom.Text = resources.GetString("txScheduledTime.ButtonCustom.Text")
        '
        '
        '
        Me.txScheduledTime.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txScheduledTime.ButtonCustom2.DisplayPosition"), Integer)
        Me.txScheduledTime.ButtonCustom2.Image = Nothing
        Me.txScheduledTime.ButtonCustom2.Text = resources.GetString("txScheduledTime.ButtonCustom2.Text")
        Me.txScheduledTime.Font = Nothing
        Me.txScheduledTime.Name = "txScheduledTime"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'btnUpdate
        '
        Me.btnUpdate.AccessibleDescription = Nothing
        Me.btnUpdate.AccessibleName = Nothing
        Me.btnUpdate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.Font = Nothing
        Me.btnUpdate.Name = "btnUpdate"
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
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = Global.Hydra.My.Resources.Resources.rss2
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'RSSChannelProperties
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txScheduledTime)
        Me.Controls.Add(Me.chkDownloadEnclosures)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txKeepLast)
        Me.Controls.Add(Me.txPubDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.txRefreshInterval)
        Me.Controls.Add(Me.txCopyRight)
        Me.Controls.Add(Me.txPassword)
        Me.Controls.Add(Me.txUsername)
        Me.Controls.Add(Me.txPublishersURL)
        Me.Controls.Add(Me.txDescription)
        Me.Controls.Add(Me.txTitle)
        Me.Controls.Add(Me.txUrl)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RSSChannelProperties"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txUrl As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txPublishersURL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txUsername As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txCopyRight As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txRefreshInterval As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txPubDate As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txKeepLast As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkDownloadEnclosures As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txScheduledTime As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
