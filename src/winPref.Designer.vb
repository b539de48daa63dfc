<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winPref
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(winPref))
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSavePath = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txMaxClients = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.btnSave1 = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel1 = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.btnSavePath1 = New DevComponents.DotNetBar.ButtonX
        Me.msgDnlPrefsFillInTheData = New DevComponents.DotNetBar.LabelX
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
        'txtSavePath
        '
        Me.txtSavePath.AccessibleDescription = Nothing
        Me.txtSavePath.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSavePath, "txtSavePath")
        Me.txtSavePath.BackgroundImage = Nothing
        '
        '
        '
        Me.txtSavePath.Border.Class = "TextBoxBorder"
        Me.txtSavePath.ButtonCustom.DisplayPosition = CType(resources.GetObject("txtSavePath.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplay)
        Me.txtSavePath.ButtonCustom.Image = Nothing
        Me.txtSavePath.ButtonCustom.Text = resources.GetString("txtSavePath.ButtonCustom.Text")
        Me.txtSavePath.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txtSavePath.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplay)
        Me.txtSavePath.ButtonCustom2.Image = Nothing
        Me.txtSavePath.ButtonCustom2.Text = resources.GetString("txtSavePath.ButtonCustom2.Text")
        Me.txtSavePath.Font = Nothing
        Me.txtSavePath.Name = "txtSavePath"
        '
        'txMaxClients
        '
        Me.txMaxClients.AccessibleDescription = Nothing
        Me.txMaxClients.AccessibleName = Nothing
        resources.ApplyResources(Me.txMaxClients, "txMaxClients")
        Me.txMaxClients.BackgroundImage = Nothing
        '
        '
        '
        Me.txMaxClients.Border.Class = "TextBoxBorder"
        Me.txMaxClients.ButtonCustom.DisplayPosition = CType(resources.GetObject("txMaxClients.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplay)
        Me.txMaxClients.ButtonCustom.Image = Nothing
        Me.txMaxClients.ButtonCustom.Text = resources.GetString("txMaxClients.ButtonCustom.Text")
        Me.txMaxClients.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txMaxClients.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplay)
        Me.txMaxClients.ButtonCustom2.Image = Nothing
        Me.txMaxClients.ButtonCustom2.Text = resources.GetString("txMaxClients.ButtonCustom2.Text")
        Me.txMaxClients.Font = Nothing
        Me.txMaxClients.Name = "txMaxClients"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'FolderBrowserDialog1
        '
        resources.ApplyResources(Me.FolderBrowserDialog1, "FolderBrowserDialog1")
        '
        'btnSave1
        '
        Me.btnSave1.AccessibleDescription = Nothing
        Me.btnSave1.AccessibleName = Nothing
        Me.btnSave1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSave1, "btnSave1")
        Me.btnSave1.Font = Nothing
        Me.btnSave1.Name = "btnSave1"
        '
        'btnCancel1
        '
        Me.btnCancel1.AccessibleDescription = Nothing
        Me.btnCancel1.AccessibleName = Nothing
        Me.btnCancel1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnCancel1, "btnCancel1")
        Me.btnCancel1.Font = Nothing
        Me.btnCancel1.Name = "btnCancel1"
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.btnSavePath1)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.txtSavePath)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.txMaxClients)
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
        'btnSavePath1
        '
        Me.btnSavePath1.AccessibleDescription = Nothing
        Me.btnSavePath1.AccessibleName = Nothing
        Me.btnSavePath1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSavePath1, "btnSavePath1")
        Me.btnSavePath1.Font = Nothing
        Me.btnSavePath1.Name = "btnSavePath1"
        '
        'msgDnlPrefsFillInTheData
        '
        Me.msgDnlPrefsFillInTheData.AccessibleDescription = Nothing
        Me.msgDnlPrefsFillInTheData.AccessibleName = Nothing
        resources.ApplyResources(Me.msgDnlPrefsFillInTheData, "msgDnlPrefsFillInTheData")
        Me.msgDnlPrefsFillInTheData.BackgroundImage = Nothing
        Me.msgDnlPrefsFillInTheData.Font = Nothing
        Me.msgDnlPrefsFillInTheData.Name = "msgDnlPrefsFillInTheData"
        '
        'winPref
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgDnlPrefsFillInTheData)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.btnCancel1)
        Me.Controls.Add(Me.btnSave1)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "winPref"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSavePath As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txMaxClients As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnSave1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnSavePath1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents msgDnlPrefsFillInTheData As DevComponents.DotNetBar.LabelX

End Class
