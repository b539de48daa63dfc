<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebQuickSiteAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WebQuickSiteAdd))
        Me.txUrl = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbPresets = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.btnAddSite = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine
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
        Me.txUrl.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txUrl.ButtonCustom.DisplayPosition"))
        Me.txUrl.ButtonCustom.Image = Nothing
        Me.txUrl.ButtonCustom.Text = resources.GetString("txUrl.ButtonCustom.Text")
        Me.txUrl.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txUrl.ButtonCustom2.DisplayPosition"))
        Me.txUrl.ButtonCustom2.Image = Nothing
        Me.txUrl.ButtonCustom2.Text = resources.GetString("txUrl.ButtonCustom2.Text")
        Me.txUrl.Font = Nothing
        Me.txUrl.Name = "txUrl"
        Me.SuperTooltip1.SetSuperTooltip(Me.txUrl, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("txUrl.SuperTooltip"), resources.GetString("txUrl.SuperTooltip1"), resources.GetString("txUrl.SuperTooltip2"), My.Resources.Resources.help, Nothing, CType(resources.GetObject("txUrl.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'cbPresets
        '
        Me.cbPresets.AccessibleDescription = Nothing
        Me.cbPresets.AccessibleName = Nothing
        resources.ApplyResources(Me.cbPresets, "cbPresets")
        Me.cbPresets.BackgroundImage = Nothing
        Me.cbPresets.DisplayMember = "Text"
        Me.cbPresets.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbPresets.Font = Nothing
        Me.cbPresets.FormattingEnabled = True
        Me.cbPresets.Name = "cbPresets"
        Me.SuperTooltip1.SetSuperTooltip(Me.cbPresets, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("cbPresets.SuperTooltip"), resources.GetString("cbPresets.SuperTooltip1"), resources.GetString("cbPresets.SuperTooltip2"), My.Resources.Resources.help, Nothing, CType(resources.GetObject("cbPresets.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnAddSite
        '
        Me.btnAddSite.AccessibleDescription = Nothing
        Me.btnAddSite.AccessibleName = Nothing
        Me.btnAddSite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnAddSite, "btnAddSite")
        Me.btnAddSite.Font = Nothing
        Me.btnAddSite.Name = "btnAddSite"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAddSite, Nothing)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label1, Nothing)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label2, Nothing)
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.folderfavorites32
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.SuperTooltip1.SetSuperTooltip(Me.PictureBox1, Nothing)
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label7, Nothing)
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
        Me.SuperTooltip1.SetSuperTooltip(Me.StraightLine3, Nothing)
        '
        'WebQuickSiteAdd
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAddSite)
        Me.Controls.Add(Me.cbPresets)
        Me.Controls.Add(Me.txUrl)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WebQuickSiteAdd"
        Me.ShowInTaskbar = False
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txUrl As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbPresets As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnAddSite As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
End Class
