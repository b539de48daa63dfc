<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTPProgressForm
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTPProgressForm))
    Me.Wizard1 = New DevComponents.DotNetBar.Wizard()
    Me.WizardPage1 = New DevComponents.DotNetBar.WizardPage()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.wizSpecifyAction = New DevComponents.DotNetBar.WizardPage()
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine()
    Me.chkImport = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.chkExport = New DevComponents.DotNetBar.Controls.CheckBoxX()
    Me.wizUserInfo = New DevComponents.DotNetBar.WizardPage()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.txPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.txUserName = New DevComponents.DotNetBar.Controls.TextBoxX()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine()
    Me.WizardPage2 = New DevComponents.DotNetBar.WizardPage()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Wizard1.SuspendLayout()
    Me.WizardPage1.SuspendLayout()
    Me.wizSpecifyAction.SuspendLayout()
    Me.PanelEx1.SuspendLayout()
    Me.wizUserInfo.SuspendLayout()
    Me.PanelEx2.SuspendLayout()
    Me.WizardPage2.SuspendLayout()
    Me.SuspendLayout()
    '
    'Wizard1
    '
    Me.Wizard1.AccessibleDescription = Nothing
    Me.Wizard1.AccessibleName = Nothing
    resources.ApplyResources(Me.Wizard1, "Wizard1")
    Me.Wizard1.BackgroundImage = Nothing
    Me.Wizard1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Wizard1.FinishButtonTabIndex = 3
    Me.Wizard1.Font = Nothing
    '
    '
    '
    Me.Wizard1.FooterStyle.BackColor = System.Drawing.SystemColors.Control
    Me.Wizard1.FooterStyle.BackColorGradientAngle = 90
    Me.Wizard1.FooterStyle.BorderBottomWidth = 1
    Me.Wizard1.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
    Me.Wizard1.FooterStyle.BorderLeftWidth = 1
    Me.Wizard1.FooterStyle.BorderRightWidth = 1
    Me.Wizard1.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
    Me.Wizard1.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
    Me.Wizard1.FooterStyle.BorderTopWidth = 1
    Me.Wizard1.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.Wizard1.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.Wizard1.HeaderImageSize = New System.Drawing.Size(48, 48)
    '
    '
    '
    Me.Wizard1.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Wizard1.HeaderStyle.BackColorGradientAngle = 90
    Me.Wizard1.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
    Me.Wizard1.HeaderStyle.BorderBottomWidth = 1
    Me.Wizard1.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
    Me.Wizard1.HeaderStyle.BorderLeftWidth = 1
    Me.Wizard1.HeaderStyle.BorderRightWidth = 1
    Me.Wizard1.HeaderStyle.BorderTopWidth = 1
    Me.Wizard1.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
    Me.Wizard1.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.Wizard1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
    Me.Wizard1.Name = "Wizard1"
    Me.Wizard1.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPage1, Me.wizSpecifyAction, Me.wizUserInfo, Me.WizardPage2})
    '
    'WizardPage1
    '
    Me.WizardPage1.AccessibleDescription = Nothing
    Me.WizardPage1.AccessibleName = Nothing
    resources.ApplyResources(Me.WizardPage1, "WizardPage1")
    Me.WizardPage1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.WizardPage1.Controls.Add(Me.Label1)
    Me.WizardPage1.Controls.Add(Me.Label2)
    Me.WizardPage1.Controls.Add(Me.Label3)
    Me.WizardPage1.Font = Nothing
    Me.WizardPage1.InteriorPage = False
    Me.WizardPage1.Name = "WizardPage1"
    Me.WizardPage1.Style.BackColor = System.Drawing.Color.White
    Me.WizardPage1.Style.BackgroundImage = CType(resources.GetObject("WizardPage1.Style.BackgroundImage"), System.Drawing.Image)
    Me.WizardPage1.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopLeft
    '
    'Label1
    '
    Me.Label1.AccessibleDescription = Nothing
    Me.Label1.AccessibleName = Nothing
    resources.ApplyResources(Me.Label1, "Label1")
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Name = "Label1"
    '
    'Label2
    '
    Me.Label2.AccessibleDescription = Nothing
    Me.Label2.AccessibleName = Nothing
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.Font = Nothing
    Me.Label2.Name = "Label2"
    '
    'Label3
    '
    Me.Label3.AccessibleDescription = Nothing
    Me.Label3.AccessibleName = Nothing
    resources.ApplyResources(Me.Label3, "Label3")
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Font = Nothing
    Me.Label3.Name = "Label3"
    '
    'wizSpecifyAction
    '
    Me.wizSpecifyAction.AccessibleDescription = Nothing
    Me.wizSpecifyAction.AccessibleName = Nothing
    resources.ApplyResources(Me.wizSpecifyAction, "wizSpecifyAction")
    Me.wizSpecifyAction.AntiAlias = False
    Me.wizSpecifyAction.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.wizSpecifyAction.Controls.Add(Me.PanelEx1)
    Me.wizSpecifyAction.Font = Nothing
    Me.wizSpecifyAction.Name = "wizSpecifyAction"
    '
    'PanelEx1
    '
    Me.PanelEx1.AccessibleDescription = Nothing
    Me.PanelEx1.AccessibleName = Nothing
    resources.ApplyResources(Me.PanelEx1, "PanelEx1")
    Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx1.Controls.Add(Me.Label4)
    Me.PanelEx1.Controls.Add(Me.StraightLine1)
    Me.PanelEx1.Controls.Add(Me.chkImport)
    Me.PanelEx1.Controls.Add(Me.chkExport)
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
    'Label4
    '
    Me.Label4.AccessibleDescription = Nothing
    Me.Label4.AccessibleName = Nothing
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.Font = Nothing
    Me.Label4.Name = "Label4"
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
    'chkImport
    '
    Me.chkImport.AccessibleDescription = Nothing
    Me.chkImport.AccessibleName = Nothing
    resources.ApplyResources(Me.chkImport, "chkImport")
    Me.chkImport.BackgroundImage = Nothing
    Me.chkImport.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkImport.Font = Nothing
    Me.chkImport.Name = "chkImport"
    '
    'chkExport
    '
    Me.chkExport.AccessibleDescription = Nothing
    Me.chkExport.AccessibleName = Nothing
    resources.ApplyResources(Me.chkExport, "chkExport")
    Me.chkExport.BackgroundImage = Nothing
    Me.chkExport.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.chkExport.Checked = True
    Me.chkExport.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkExport.CheckValue = "Y"
    Me.chkExport.Font = Nothing
    Me.chkExport.Name = "chkExport"
    '
    'wizUserInfo
    '
    Me.wizUserInfo.AccessibleDescription = Nothing
    Me.wizUserInfo.AccessibleName = Nothing
    resources.ApplyResources(Me.wizUserInfo, "wizUserInfo")
    Me.wizUserInfo.AntiAlias = False
    Me.wizUserInfo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.wizUserInfo.Controls.Add(Me.Label9)
    Me.wizUserInfo.Controls.Add(Me.PanelEx2)
    Me.wizUserInfo.Font = Nothing
    Me.wizUserInfo.Name = "wizUserInfo"
    '
    'Label9
    '
    Me.Label9.AccessibleDescription = Nothing
    Me.Label9.AccessibleName = Nothing
    resources.ApplyResources(Me.Label9, "Label9")
    Me.Label9.Font = Nothing
    Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaption
    Me.Label9.Name = "Label9"
    '
    'PanelEx2
    '
    Me.PanelEx2.AccessibleDescription = Nothing
    Me.PanelEx2.AccessibleName = Nothing
    resources.ApplyResources(Me.PanelEx2, "PanelEx2")
    Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
    Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
    Me.PanelEx2.Controls.Add(Me.Label7)
    Me.PanelEx2.Controls.Add(Me.Label6)
    Me.PanelEx2.Controls.Add(Me.txPassword)
    Me.PanelEx2.Controls.Add(Me.txUserName)
    Me.PanelEx2.Controls.Add(Me.Label5)
    Me.PanelEx2.Controls.Add(Me.StraightLine2)
    Me.PanelEx2.Font = Nothing
    Me.PanelEx2.Name = "PanelEx2"
    Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
    Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.PanelEx2.Style.GradientAngle = 90
    '
    'Label7
    '
    Me.Label7.AccessibleDescription = Nothing
    Me.Label7.AccessibleName = Nothing
    resources.ApplyResources(Me.Label7, "Label7")
    Me.Label7.Font = Nothing
    Me.Label7.Name = "Label7"
    '
    'Label6
    '
    Me.Label6.AccessibleDescription = Nothing
    Me.Label6.AccessibleName = Nothing
    resources.ApplyResources(Me.Label6, "Label6")
    Me.Label6.Font = Nothing
    Me.Label6.Name = "Label6"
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
    'txUserName
    '
    Me.txUserName.AccessibleDescription = Nothing
    Me.txUserName.AccessibleName = Nothing
    resources.ApplyResources(Me.txUserName, "txUserName")
    Me.txUserName.BackgroundImage = Nothing
    '
    '
    '
    Me.txUserName.Border.Class = "TextBoxBorder"
    Me.txUserName.ButtonCustom.DisplayPosition = CType(resources.GetObject("txUserName.ButtonCustom.DisplayPosition"), Integer)
    Me.txUserName.ButtonCustom.Image = Nothing
    Me.txUserName.ButtonCustom.Text = resources.GetString("txUserName.ButtonCustom.Text")
    Me.txUserName.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txUserName.ButtonCustom2.DisplayPosition"), Integer)
    Me.txUserName.ButtonCustom2.Image = Nothing
    Me.txUserName.ButtonCustom2.Text = resources.GetString("txUserName.ButtonCustom2.Text")
    Me.txUserName.Font = Nothing
    Me.txUserName.Name = "txUserName"
    '
    'Label5
    '
    Me.Label5.AccessibleDescription = Nothing
    Me.Label5.AccessibleName = Nothing
    resources.ApplyResources(Me.Label5, "Label5")
    Me.Label5.Font = Nothing
    Me.Label5.Name = "Label5"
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
    'WizardPage2
    '
    Me.WizardPage2.AccessibleDescription = Nothing
    Me.WizardPage2.AccessibleName = Nothing
    resources.ApplyResources(Me.WizardPage2, "WizardPage2")
    Me.WizardPage2.AntiAlias = False
    Me.WizardPage2.Controls.Add(Me.Label8)
    Me.WizardPage2.Font = Nothing
    Me.WizardPage2.Name = "WizardPage2"
    '
    'Label8
    '
    Me.Label8.AccessibleDescription = Nothing
    Me.Label8.AccessibleName = Nothing
    resources.ApplyResources(Me.Label8, "Label8")
    Me.Label8.Font = Nothing
    Me.Label8.Name = "Label8"
    '
    'FTPProgressForm
    '
    Me.AccessibleDescription = Nothing
    Me.AccessibleName = Nothing
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImage = Nothing
    Me.Controls.Add(Me.Wizard1)
    Me.Font = Nothing
    Me.Name = "FTPProgressForm"
    Me.Wizard1.ResumeLayout(False)
    Me.WizardPage1.ResumeLayout(False)
    Me.wizSpecifyAction.ResumeLayout(False)
    Me.PanelEx1.ResumeLayout(False)
    Me.PanelEx1.PerformLayout()
    Me.wizUserInfo.ResumeLayout(False)
    Me.PanelEx2.ResumeLayout(False)
    Me.PanelEx2.PerformLayout()
    Me.WizardPage2.ResumeLayout(False)
    Me.WizardPage2.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Wizard1 As DevComponents.DotNetBar.Wizard
  Friend WithEvents WizardPage1 As DevComponents.DotNetBar.WizardPage
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents wizSpecifyAction As DevComponents.DotNetBar.WizardPage
  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents chkImport As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents chkExport As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents wizUserInfo As DevComponents.DotNetBar.WizardPage
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
  Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txPassword As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents txUserName As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
  Friend WithEvents WizardPage2 As DevComponents.DotNetBar.WizardPage
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
