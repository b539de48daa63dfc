<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchproviders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchproviders))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.lstSearchProviders1 = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colShortName = New System.Windows.Forms.ColumnHeader
        Me.colDescription = New System.Windows.Forms.ColumnHeader
        Me.btnProviderSetAsDefault = New DevComponents.DotNetBar.ButtonX
        Me.btnRemoveSearchprovider = New DevComponents.DotNetBar.ButtonX
        Me.StraightLine1 = New Microsoft.Samples.StraightLine
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txShortName = New System.Windows.Forms.TextBox
        Me.txDescription = New System.Windows.Forms.TextBox
        Me.txBaseUrl = New System.Windows.Forms.TextBox
        Me.txDomain = New System.Windows.Forms.TextBox
        Me.txTemplate = New System.Windows.Forms.TextBox
        Me.btnNewProvider = New DevComponents.DotNetBar.ButtonX
        Me.btnSaveProvider = New DevComponents.DotNetBar.ButtonX
        Me.StraightLine2 = New Microsoft.Samples.StraightLine
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.StraightLine3 = New Microsoft.Samples.StraightLine
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.lstSearchProviders1)
        Me.PanelEx1.Controls.Add(Me.btnProviderSetAsDefault)
        Me.PanelEx1.Controls.Add(Me.btnRemoveSearchprovider)
        Me.PanelEx1.Controls.Add(Me.StraightLine1)
        Me.PanelEx1.Controls.Add(Me.Label1)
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
        'lstSearchProviders1
        '
        Me.lstSearchProviders1.AccessibleDescription = Nothing
        Me.lstSearchProviders1.AccessibleName = Nothing
        resources.ApplyResources(Me.lstSearchProviders1, "lstSearchProviders1")
        Me.lstSearchProviders1.BackgroundImage = Nothing
        Me.lstSearchProviders1.Border.Class = "ListViewBorder"
        Me.lstSearchProviders1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colShortName, Me.colDescription})
        Me.lstSearchProviders1.Font = Nothing
        Me.lstSearchProviders1.Name = "lstSearchProviders1"
        Me.lstSearchProviders1.UseCompatibleStateImageBehavior = False
        Me.lstSearchProviders1.View = System.Windows.Forms.View.Details
        '
        'colShortName
        '
        resources.ApplyResources(Me.colShortName, "colShortName")
        '
        'colDescription
        '
        resources.ApplyResources(Me.colDescription, "colDescription")
        '
        'btnProviderSetAsDefault
        '
        Me.btnProviderSetAsDefault.AccessibleDescription = Nothing
        Me.btnProviderSetAsDefault.AccessibleName = Nothing
        Me.btnProviderSetAsDefault.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnProviderSetAsDefault, "btnProviderSetAsDefault")
        Me.btnProviderSetAsDefault.Font = Nothing
        Me.btnProviderSetAsDefault.Name = "btnProviderSetAsDefault"
        '
        'btnRemoveSearchprovider
        '
        Me.btnRemoveSearchprovider.AccessibleDescription = Nothing
        Me.btnRemoveSearchprovider.AccessibleName = Nothing
        Me.btnRemoveSearchprovider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnRemoveSearchprovider, "btnRemoveSearchprovider")
        Me.btnRemoveSearchprovider.Font = Nothing
        Me.btnRemoveSearchprovider.Name = "btnRemoveSearchprovider"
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
        Me.StraightLine1.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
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
        'txShortName
        '
        Me.txShortName.AcceptsReturn = True
        Me.txShortName.AccessibleDescription = Nothing
        Me.txShortName.AccessibleName = Nothing
        resources.ApplyResources(Me.txShortName, "txShortName")
        Me.txShortName.BackgroundImage = Nothing
        Me.txShortName.Font = Nothing
        Me.txShortName.Name = "txShortName"
        '
        'txDescription
        '
        Me.txDescription.AcceptsReturn = True
        Me.txDescription.AccessibleDescription = Nothing
        Me.txDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txDescription, "txDescription")
        Me.txDescription.BackgroundImage = Nothing
        Me.txDescription.Font = Nothing
        Me.txDescription.Name = "txDescription"
        '
        'txBaseUrl
        '
        Me.txBaseUrl.AccessibleDescription = Nothing
        Me.txBaseUrl.AccessibleName = Nothing
        resources.ApplyResources(Me.txBaseUrl, "txBaseUrl")
        Me.txBaseUrl.BackgroundImage = Nothing
        Me.txBaseUrl.Font = Nothing
        Me.txBaseUrl.Name = "txBaseUrl"
        '
        'txDomain
        '
        Me.txDomain.AccessibleDescription = Nothing
        Me.txDomain.AccessibleName = Nothing
        resources.ApplyResources(Me.txDomain, "txDomain")
        Me.txDomain.BackgroundImage = Nothing
        Me.txDomain.Font = Nothing
        Me.txDomain.Name = "txDomain"
        '
        'txTemplate
        '
        Me.txTemplate.AccessibleDescription = Nothing
        Me.txTemplate.AccessibleName = Nothing
        resources.ApplyResources(Me.txTemplate, "txTemplate")
        Me.txTemplate.BackgroundImage = Nothing
        Me.txTemplate.Font = Nothing
        Me.txTemplate.Name = "txTemplate"
        '
        'btnNewProvider
        '
        Me.btnNewProvider.AccessibleDescription = Nothing
        Me.btnNewProvider.AccessibleName = Nothing
        Me.btnNewProvider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnNewProvider, "btnNewProvider")
        Me.btnNewProvider.Font = Nothing
        Me.btnNewProvider.Name = "btnNewProvider"
        '
        'btnSaveProvider
        '
        Me.btnSaveProvider.AccessibleDescription = Nothing
        Me.btnSaveProvider.AccessibleName = Nothing
        Me.btnSaveProvider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveProvider, "btnSaveProvider")
        Me.btnSaveProvider.Font = Nothing
        Me.btnSaveProvider.Name = "btnSaveProvider"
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
        Me.StraightLine2.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine2.Name = "StraightLine2"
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
        'StraightLine3
        '
        Me.StraightLine3.AccessibleDescription = Nothing
        Me.StraightLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine3, "StraightLine3")
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.BackgroundImage = Nothing
        Me.StraightLine3.Font = Nothing
        Me.StraightLine3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine3.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.Search44_48
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'frmSearchproviders
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.btnSaveProvider)
        Me.Controls.Add(Me.btnNewProvider)
        Me.Controls.Add(Me.txTemplate)
        Me.Controls.Add(Me.txDomain)
        Me.Controls.Add(Me.txBaseUrl)
        Me.Controls.Add(Me.txDescription)
        Me.Controls.Add(Me.txShortName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearchproviders"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnRemoveSearchprovider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine1 As Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txShortName As System.Windows.Forms.TextBox
    Friend WithEvents txDescription As System.Windows.Forms.TextBox
    Friend WithEvents txBaseUrl As System.Windows.Forms.TextBox
    Friend WithEvents txDomain As System.Windows.Forms.TextBox
    Friend WithEvents txTemplate As System.Windows.Forms.TextBox
    Friend WithEvents btnNewProvider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveProvider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine2 As Microsoft.Samples.StraightLine
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine3 As Microsoft.Samples.StraightLine
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnProviderSetAsDefault As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lstSearchProviders1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colShortName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
End Class
