<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserManager))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX
        Me.btnAddUser = New DevComponents.DotNetBar.ButtonX
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txUserName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.lstUsers = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colUser = New System.Windows.Forms.ColumnHeader
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.LightCoral
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.users_64x64
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleDescription = Nothing
        Me.btnDelete.AccessibleName = Nothing
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnDelete, "btnDelete")
        Me.btnDelete.Font = Nothing
        Me.btnDelete.Name = "btnDelete"
        '
        'btnAddUser
        '
        Me.btnAddUser.AccessibleDescription = Nothing
        Me.btnAddUser.AccessibleName = Nothing
        Me.btnAddUser.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnAddUser, "btnAddUser")
        Me.btnAddUser.Font = Nothing
        Me.btnAddUser.Name = "btnAddUser"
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
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.txPassword)
        Me.PanelEx1.Controls.Add(Me.txUserName)
        Me.PanelEx1.Font = Nothing
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'txPassword
        '
        Me.txPassword.AccessibleDescription = Nothing
        Me.txPassword.AccessibleName = Nothing
        resources.ApplyResources(Me.txPassword, "txPassword")
        Me.txPassword.BackgroundImage = Nothing
        Me.txPassword.Border.Class = "TextBoxBorder"
        Me.txPassword.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txPassword.ButtonCustom.DisplayPosition"))
        Me.txPassword.ButtonCustom.Image = Nothing
        Me.txPassword.ButtonCustom.Text = resources.GetString("txPassword.ButtonCustom.Text")
        Me.txPassword.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txPassword.ButtonCustom2.DisplayPosition"))
        Me.txPassword.ButtonCustom2.Image = Nothing
        Me.txPassword.ButtonCustom2.Text = resources.GetString("txPassword.ButtonCustom2.Text")
        Me.txPassword.Font = Nothing
        Me.txPassword.Name = "txPassword"
        '
        'txUserName
        '
        Me.txUserName.AccessibleDescription = Nothing
        Me.txUserName.AccessibleName = Nothing
        resources.ApplyResources(Me.txUserName, "txUserName")
        Me.txUserName.BackgroundImage = Nothing
        Me.txUserName.Border.Class = "TextBoxBorder"
        Me.txUserName.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txUserName.ButtonCustom.DisplayPosition"))
        Me.txUserName.ButtonCustom.Image = Nothing
        Me.txUserName.ButtonCustom.Text = resources.GetString("txUserName.ButtonCustom.Text")
        Me.txUserName.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txUserName.ButtonCustom2.DisplayPosition"))
        Me.txUserName.ButtonCustom2.Image = Nothing
        Me.txUserName.ButtonCustom2.Text = resources.GetString("txUserName.ButtonCustom2.Text")
        Me.txUserName.Font = Nothing
        Me.txUserName.Name = "txUserName"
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
        'lstUsers
        '
        Me.lstUsers.AccessibleDescription = Nothing
        Me.lstUsers.AccessibleName = Nothing
        resources.ApplyResources(Me.lstUsers, "lstUsers")
        Me.lstUsers.BackgroundImage = Nothing
        Me.lstUsers.Border.Class = "ListViewBorder"
        Me.lstUsers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colUser})
        Me.lstUsers.Font = Nothing
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.UseCompatibleStateImageBehavior = False
        Me.lstUsers.View = System.Windows.Forms.View.Details
        '
        'colUser
        '
        resources.ApplyResources(Me.colUser, "colUser")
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
        'UserManager
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.lstUsers)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddUser)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserManager"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAddUser As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txUserName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lstUsers As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colUser As System.Windows.Forms.ColumnHeader
End Class
