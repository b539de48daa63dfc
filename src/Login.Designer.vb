<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOK = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txUsername = New System.Windows.Forms.TextBox
        Me.txPassword = New System.Windows.Forms.TextBox
        Me.msgDefineAdminPassword = New DevComponents.DotNetBar.LabelX
        Me.msgPasswordAdmin = New DevComponents.DotNetBar.LabelX
        Me.msgUserNotRecognized = New DevComponents.DotNetBar.LabelX
        Me.chkDoNotShowLogin = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnOK
        '
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Name = "btnCancel"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.user31
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'txUsername
        '
        resources.ApplyResources(Me.txUsername, "txUsername")
        Me.txUsername.Name = "txUsername"
        '
        'txPassword
        '
        resources.ApplyResources(Me.txPassword, "txPassword")
        Me.txPassword.Name = "txPassword"
        '
        'msgDefineAdminPassword
        '
        resources.ApplyResources(Me.msgDefineAdminPassword, "msgDefineAdminPassword")
        Me.msgDefineAdminPassword.Name = "msgDefineAdminPassword"
        '
        'msgPasswordAdmin
        '
        resources.ApplyResources(Me.msgPasswordAdmin, "msgPasswordAdmin")
        Me.msgPasswordAdmin.Name = "msgPasswordAdmin"
        '
        'msgUserNotRecognized
        '
        resources.ApplyResources(Me.msgUserNotRecognized, "msgUserNotRecognized")
        Me.msgUserNotRecognized.Name = "msgUserNotRecognized"
        '
        'chkDoNotShowLogin
        '
        resources.ApplyResources(Me.chkDoNotShowLogin, "chkDoNotShowLogin")
        Me.chkDoNotShowLogin.Name = "chkDoNotShowLogin"
        '
        'Login
        '
        Me.AcceptButton = Me.btnOK
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.chkDoNotShowLogin)
        Me.Controls.Add(Me.msgUserNotRecognized)
        Me.Controls.Add(Me.msgPasswordAdmin)
        Me.Controls.Add(Me.msgDefineAdminPassword)
        Me.Controls.Add(Me.txPassword)
        Me.Controls.Add(Me.txUsername)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txUsername As System.Windows.Forms.TextBox
    Friend WithEvents txPassword As System.Windows.Forms.TextBox
    Friend WithEvents msgDefineAdminPassword As DevComponents.DotNetBar.LabelX
    Friend WithEvents msgPasswordAdmin As DevComponents.DotNetBar.LabelX
    Friend WithEvents msgUserNotRecognized As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkDoNotShowLogin As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
