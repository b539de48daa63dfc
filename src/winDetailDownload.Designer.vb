<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winDetailDownload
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(winDetailDownload))
        Me.Label1 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.txtTarget = New System.Windows.Forms.TextBox
        Me.txtLog = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.txtProgess = New System.Windows.Forms.ToolStripProgressBar
        Me.txtDownLoad = New System.Windows.Forms.ToolStripLabel
        Me.timer_refresh = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'label2
        '
        Me.label2.AccessibleDescription = Nothing
        Me.label2.AccessibleName = Nothing
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Font = Nothing
        Me.label2.Name = "label2"
        '
        'txtSource
        '
        Me.txtSource.AccessibleDescription = Nothing
        Me.txtSource.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSource, "txtSource")
        Me.txtSource.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSource.BackgroundImage = Nothing
        Me.txtSource.Font = Nothing
        Me.txtSource.Name = "txtSource"
        Me.txtSource.ReadOnly = True
        '
        'txtTarget
        '
        Me.txtTarget.AccessibleDescription = Nothing
        Me.txtTarget.AccessibleName = Nothing
        resources.ApplyResources(Me.txtTarget, "txtTarget")
        Me.txtTarget.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtTarget.BackgroundImage = Nothing
        Me.txtTarget.Font = Nothing
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.ReadOnly = True
        '
        'txtLog
        '
        Me.txtLog.AccessibleDescription = Nothing
        Me.txtLog.AccessibleName = Nothing
        resources.ApplyResources(Me.txtLog, "txtLog")
        Me.txtLog.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtLog.BackgroundImage = Nothing
        Me.txtLog.Font = Nothing
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Controls.Add(Me.txtLog)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AccessibleDescription = Nothing
        Me.ToolStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackgroundImage = Nothing
        Me.ToolStrip1.Font = Nothing
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.txtProgess, Me.txtDownLoad})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.BackgroundImage = Nothing
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = My.Resources.Resources.save_16x16
        Me.btnSave.Name = "btnSave"
        '
        'txtProgess
        '
        Me.txtProgess.AccessibleDescription = Nothing
        Me.txtProgess.AccessibleName = Nothing
        Me.txtProgess.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.txtProgess, "txtProgess")
        Me.txtProgess.Name = "txtProgess"
        '
        'txtDownLoad
        '
        Me.txtDownLoad.AccessibleDescription = Nothing
        Me.txtDownLoad.AccessibleName = Nothing
        Me.txtDownLoad.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.txtDownLoad, "txtDownLoad")
        Me.txtDownLoad.BackgroundImage = Nothing
        Me.txtDownLoad.Name = "txtDownLoad"
        '
        'timer_refresh
        '
        Me.timer_refresh.Enabled = True
        Me.timer_refresh.Interval = 1000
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
        'winDetailDownload
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "winDetailDownload"
        Me.Opacity = 0.9
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents txtLog As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtProgess As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents txtDownLoad As System.Windows.Forms.ToolStripLabel
    Friend WithEvents timer_refresh As System.Windows.Forms.Timer
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
End Class
