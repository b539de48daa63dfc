<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RadioAddStation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadioAddStation))
        Me.txName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txLocation = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txwebsite = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txURI = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbCategory = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txName
        '
        Me.txName.AccessibleDescription = Nothing
        Me.txName.AccessibleName = Nothing
        resources.ApplyResources(Me.txName, "txName")
        Me.txName.BackgroundImage = Nothing
        '
        '
        '
        Me.txName.Border.Class = "TextBoxBorder"
        Me.txName.ButtonCustom.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txName.ButtonCustom.Image = Nothing
        Me.txName.ButtonCustom.Text = resources.GetString("txName.ButtonCustom.Text")
        Me.txName.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txName.ButtonCustom2.Image = Nothing
        Me.txName.ButtonCustom2.Text = resources.GetString("txName.ButtonCustom2.Text")
        Me.txName.Font = Nothing
        Me.txName.Name = "txName"
        '
        'txLocation
        '
        Me.txLocation.AccessibleDescription = Nothing
        Me.txLocation.AccessibleName = Nothing
        resources.ApplyResources(Me.txLocation, "txLocation")
        Me.txLocation.BackgroundImage = Nothing
        '
        '
        '
        Me.txLocation.Border.Class = "TextBoxBorder"
        Me.txLocation.ButtonCustom.DisplayPosition = CType(resources.GetObject("txLocation.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txLocation.ButtonCustom.Image = Nothing
        Me.txLocation.ButtonCustom.Text = resources.GetString("txLocation.ButtonCustom.Text")
        Me.txLocation.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txLocation.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txLocation.ButtonCustom2.Image = Nothing
        Me.txLocation.ButtonCustom2.Text = resources.GetString("txLocation.ButtonCustom2.Text")
        Me.txLocation.Font = Nothing
        Me.txLocation.Name = "txLocation"
        '
        'txwebsite
        '
        Me.txwebsite.AccessibleDescription = Nothing
        Me.txwebsite.AccessibleName = Nothing
        resources.ApplyResources(Me.txwebsite, "txwebsite")
        Me.txwebsite.BackgroundImage = Nothing
        '
        '
        '
        Me.txwebsite.Border.Class = "TextBoxBorder"
        Me.txwebsite.ButtonCustom.DisplayPosition = CType(resources.GetObject("txwebsite.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txwebsite.ButtonCustom.Image = Nothing
        Me.txwebsite.ButtonCustom.Text = resources.GetString("txwebsite.ButtonCustom.Text")
        Me.txwebsite.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txwebsite.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txwebsite.ButtonCustom2.Image = Nothing
        Me.txwebsite.ButtonCustom2.Text = resources.GetString("txwebsite.ButtonCustom2.Text")
        Me.txwebsite.Font = Nothing
        Me.txwebsite.Name = "txwebsite"
        '
        'txURI
        '
        Me.txURI.AccessibleDescription = Nothing
        Me.txURI.AccessibleName = Nothing
        resources.ApplyResources(Me.txURI, "txURI")
        Me.txURI.BackgroundImage = Nothing
        '
        '
        '
        Me.txURI.Border.Class = "TextBoxBorder"
        Me.txURI.ButtonCustom.DisplayPosition = CType(resources.GetObject("txURI.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txURI.ButtonCustom.Image = Nothing
        Me.txURI.ButtonCustom.Text = resources.GetString("txURI.ButtonCustom.Text")
        Me.txURI.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txURI.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txURI.ButtonCustom2.Image = Nothing
        Me.txURI.ButtonCustom2.Text = resources.GetString("txURI.ButtonCustom2.Text")
        Me.txURI.Font = Nothing
        Me.txURI.Name = "txURI"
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
        'cbCategory
        '
        Me.cbCategory.AccessibleDescription = Nothing
        Me.cbCategory.AccessibleName = Nothing
        resources.ApplyResources(Me.cbCategory, "cbCategory")
        Me.cbCategory.BackgroundImage = Nothing
        Me.cbCategory.Font = Nothing
        Me.cbCategory.FormattingEnabled = True
        Me.cbCategory.Name = "cbCategory"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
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
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.sound1
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'RadioAddStation
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbCategory)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txURI)
        Me.Controls.Add(Me.txwebsite)
        Me.Controls.Add(Me.txLocation)
        Me.Controls.Add(Me.txName)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RadioAddStation"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txLocation As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txwebsite As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txURI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
