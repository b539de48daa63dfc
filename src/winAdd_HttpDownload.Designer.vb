<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winAdd_HttpDownload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(winAdd_HttpDownload))
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.txtTarget = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFTP = New System.Windows.Forms.RadioButton
        Me.txtHttp = New System.Windows.Forms.RadioButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.txtTitle = New System.Windows.Forms.Label
        Me.txtResume = New System.Windows.Forms.CheckBox
        Me.btnLogin = New System.Windows.Forms.LinkLabel
        Me.btntarget = New DevComponents.DotNetBar.ButtonX
        Me.btnOK = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.ItemPanel1 = New DevComponents.DotNetBar.PanelEx
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem
        Me.ItemPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSource
        '
        Me.txtSource.AccessibleDescription = Nothing
        Me.txtSource.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSource, "txtSource")
        Me.txtSource.BackgroundImage = Nothing
        Me.txtSource.Font = Nothing
        Me.txtSource.Name = "txtSource"
        '
        'txtTarget
        '
        Me.txtTarget.AccessibleDescription = Nothing
        Me.txtTarget.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTarget, "txtTarget")
        Me.txtTarget.BackgroundImage = Nothing
        Me.txtTarget.Font = Nothing
        Me.txtTarget.Name = "txtTarget"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'txtFTP
        '
        Me.txtFTP.AccessibleDescription = Nothing
        Me.txtFTP.AccessibleName = Nothing
        resources.ApplyResources(Me.txtFTP, "txtFTP")
        Me.txtFTP.BackColor = System.Drawing.Color.Transparent
        Me.txtFTP.BackgroundImage = Nothing
        Me.txtFTP.Font = Nothing
        Me.txtFTP.Name = "txtFTP"
        Me.txtFTP.UseVisualStyleBackColor = False
        '
        'txtHttp
        '
        Me.txtHttp.AccessibleDescription = Nothing
        Me.txtHttp.AccessibleName = Nothing
        resources.ApplyResources(Me.txtHttp, "txtHttp")
        Me.txtHttp.BackColor = System.Drawing.Color.Transparent
        Me.txtHttp.BackgroundImage = Nothing
        Me.txtHttp.Checked = True
        Me.txtHttp.Font = Nothing
        Me.txtHttp.Name = "txtHttp"
        Me.txtHttp.TabStop = True
        Me.txtHttp.UseVisualStyleBackColor = False
        '
        'FolderBrowserDialog1
        '
        resources.ApplyResources(Me.FolderBrowserDialog1, "FolderBrowserDialog1")
        '
        'txtTitle
        '
        Me.txtTitle.AccessibleDescription = Nothing
        Me.txtTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTitle, "txtTitle")
        Me.txtTitle.BackColor = System.Drawing.Color.Transparent
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtTitle.Name = "txtTitle"
        '
        'txtResume
        '
        Me.txtResume.AccessibleDescription = Nothing
        Me.txtResume.AccessibleName = Nothing
        resources.ApplyResources(Me.txtResume, "txtResume")
        Me.txtResume.BackColor = System.Drawing.Color.Transparent
        Me.txtResume.BackgroundImage = Nothing
        Me.txtResume.Checked = True
        Me.txtResume.CheckState = System.Windows.Forms.CheckState.Checked
        Me.txtResume.Font = Nothing
        Me.txtResume.Name = "txtResume"
        Me.txtResume.UseVisualStyleBackColor = False
        '
        'btnLogin
        '
        Me.btnLogin.AccessibleDescription = Nothing
        Me.btnLogin.AccessibleName = Nothing
        resources.ApplyResources(Me.btnLogin, "btnLogin")
        Me.btnLogin.BackColor = System.Drawing.Color.Transparent
        Me.btnLogin.Font = Nothing
        Me.btnLogin.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.TabStop = True
        '
        'btntarget
        '
        Me.btntarget.AccessibleDescription = Nothing
        Me.btntarget.AccessibleName = Nothing
        Me.btntarget.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btntarget, "btntarget")
        Me.btntarget.Font = Nothing
        Me.btntarget.Name = "btntarget"
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        Me.btnOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Font = Nothing
        Me.btnOK.Name = "btnOK"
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
        'ItemPanel1
        '
        Me.ItemPanel1.AccessibleDescription = Nothing
        Me.ItemPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.ItemPanel1, "ItemPanel1")
        Me.ItemPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ItemPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ItemPanel1.Controls.Add(Me.txtHttp)
        Me.ItemPanel1.Controls.Add(Me.txtFTP)
        Me.ItemPanel1.Font = Nothing
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ItemPanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ItemPanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ItemPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ItemPanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ItemPanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ItemPanel1.Style.GradientAngle = 90
        '
        'ControlContainerItem1
        '
        Me.ControlContainerItem1.AllowItemResize = False
        resources.ApplyResources(Me.ControlContainerItem1, "ControlContainerItem1")
        Me.ControlContainerItem1.Control = Nothing
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        '
        'winAdd_HttpDownload
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.ItemPanel1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btntarget)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.txtResume)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.txtSource)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "winAdd_HttpDownload"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.ItemPanel1.ResumeLayout(False)
        Me.ItemPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFTP As System.Windows.Forms.RadioButton
    Friend WithEvents txtHttp As System.Windows.Forms.RadioButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtTitle As System.Windows.Forms.Label
    Friend WithEvents txtResume As System.Windows.Forms.CheckBox
    Friend WithEvents btnLogin As System.Windows.Forms.LinkLabel
    Friend WithEvents btntarget As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
End Class
