<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExtractProfile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExtractProfile))
        Me.btnOK = New DevComponents.DotNetBar.ButtonX
        Me.txArchive = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbCategories = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.btnChooseprofileArchive = New DevComponents.DotNetBar.ButtonX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnOK.Font = Nothing
        Me.btnOK.Name = "btnOK"
        '
        'txArchive
        '
        Me.txArchive.AccessibleDescription = Nothing
        Me.txArchive.AccessibleName = Nothing
        resources.ApplyResources(Me.txArchive, "txArchive")
        Me.txArchive.BackgroundImage = Nothing
        '
        '
        '
        Me.txArchive.Border.Class = "TextBoxBorder"
        Me.txArchive.ButtonCustom.DisplayPosition = CType(resources.GetObject("txArchive.ButtonCustom.DisplayPosition"), Integer)
        Me.txArchive.ButtonCustom.Image = Nothing
        Me.txArchive.ButtonCustom.Text = resources.GetString("txArchive.ButtonCustom.Text")
        Me.txArchive.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txArchive.ButtonCustom2.DisplayPosition"), Integer)
        Me.txArchive.ButtonCustom2.Image = Nothing
        Me.txArchive.ButtonCustom2.Text = resources.GetString("txArchive.ButtonCustom2.Text")
        Me.txArchive.Font = Nothing
        Me.txArchive.Name = "txArchive"
        '
        'cbCategories
        '
        Me.cbCategories.AccessibleDescription = Nothing
        Me.cbCategories.AccessibleName = Nothing
        resources.ApplyResources(Me.cbCategories, "cbCategories")
        Me.cbCategories.BackgroundImage = Nothing
        Me.cbCategories.DisplayMember = "Text"
        Me.cbCategories.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbCategories.Font = Nothing
        Me.cbCategories.FormattingEnabled = True
        Me.cbCategories.Name = "cbCategories"
        '
        'LabelX1
        '
        Me.LabelX1.AccessibleDescription = Nothing
        Me.LabelX1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX1, "LabelX1")
        Me.LabelX1.BackgroundImage = Nothing
        Me.LabelX1.Font = Nothing
        Me.LabelX1.Name = "LabelX1"
        '
        'LabelX2
        '
        Me.LabelX2.AccessibleDescription = Nothing
        Me.LabelX2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX2, "LabelX2")
        Me.LabelX2.BackgroundImage = Nothing
        Me.LabelX2.Font = Nothing
        Me.LabelX2.Name = "LabelX2"
        '
        'btnChooseprofileArchive
        '
        Me.btnChooseprofileArchive.AccessibleDescription = Nothing
        Me.btnChooseprofileArchive.AccessibleName = Nothing
        Me.btnChooseprofileArchive.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnChooseprofileArchive, "btnChooseprofileArchive")
        Me.btnChooseprofileArchive.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnChooseprofileArchive.Font = Nothing
        Me.btnChooseprofileArchive.Name = "btnChooseprofileArchive"
        '
        'LabelX3
        '
        Me.LabelX3.AccessibleDescription = Nothing
        Me.LabelX3.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX3, "LabelX3")
        Me.LabelX3.BackgroundImage = Nothing
        Me.LabelX3.Font = Nothing
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.WordWrap = True
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.AccessibleDescription = Nothing
        Me.ReflectionImage1.AccessibleName = Nothing
        resources.ApplyResources(Me.ReflectionImage1, "ReflectionImage1")
        Me.ReflectionImage1.BackgroundImage = Nothing
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Font = Nothing
        Me.ReflectionImage1.Image = Global.Hydra.My.Resources.Resources.Favorites32
        Me.ReflectionImage1.Name = "ReflectionImage1"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.Font = Nothing
        Me.ButtonX1.Name = "ButtonX1"
        '
        'StraightLine1
        '
        Me.StraightLine1.AccessibleDescription = Nothing
        Me.StraightLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine1, "StraightLine1")
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.BackgroundImage = Nothing
        Me.StraightLine1.Font = Nothing
        Me.StraightLine1.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Name = "StraightLine1"
        '
        'frmExtractProfile
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.btnChooseprofileArchive)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.cbCategories)
        Me.Controls.Add(Me.txArchive)
        Me.Controls.Add(Me.btnOK)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExtractProfile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txArchive As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbCategories As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnChooseprofileArchive As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
End Class
