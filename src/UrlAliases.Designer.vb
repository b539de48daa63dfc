<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UrlAliases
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UrlAliases))
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.lstPresetAlias = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colPresetName = New System.Windows.Forms.ColumnHeader
        Me.colAlias = New System.Windows.Forms.ColumnHeader
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.lstUrlAlias = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colURL = New System.Windows.Forms.ColumnHeader
        Me.colAlias1 = New System.Windows.Forms.ColumnHeader
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnClose, Nothing)
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.lstPresetAlias)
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
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx1, Nothing)
        '
        'lstPresetAlias
        '
        Me.lstPresetAlias.AccessibleDescription = Nothing
        Me.lstPresetAlias.AccessibleName = Nothing
        resources.ApplyResources(Me.lstPresetAlias, "lstPresetAlias")
        Me.lstPresetAlias.BackgroundImage = Nothing
        '
        '
        '
        Me.lstPresetAlias.Border.Class = "ListViewBorder"
        Me.lstPresetAlias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPresetName, Me.colAlias})
        Me.lstPresetAlias.Font = Nothing
        Me.lstPresetAlias.Name = "lstPresetAlias"
        Me.SuperTooltip1.SetSuperTooltip(Me.lstPresetAlias, Nothing)
        Me.lstPresetAlias.UseCompatibleStateImageBehavior = False
        Me.lstPresetAlias.View = System.Windows.Forms.View.Details
        '
        'colPresetName
        '
        resources.ApplyResources(Me.colPresetName, "colPresetName")
        '
        'colAlias
        '
        resources.ApplyResources(Me.colAlias, "colAlias")
        '
        'PanelEx2
        '
        Me.PanelEx2.AccessibleDescription = Nothing
        Me.PanelEx2.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx2, "PanelEx2")
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.lstUrlAlias)
        Me.PanelEx2.Font = Nothing
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx2, Nothing)
        '
        'lstUrlAlias
        '
        Me.lstUrlAlias.AccessibleDescription = Nothing
        Me.lstUrlAlias.AccessibleName = Nothing
        resources.ApplyResources(Me.lstUrlAlias, "lstUrlAlias")
        Me.lstUrlAlias.BackgroundImage = Nothing
        '
        '
        '
        Me.lstUrlAlias.Border.Class = "ListViewBorder"
        Me.lstUrlAlias.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colURL, Me.colAlias1})
        Me.lstUrlAlias.Font = Nothing
        Me.lstUrlAlias.Name = "lstUrlAlias"
        Me.SuperTooltip1.SetSuperTooltip(Me.lstUrlAlias, Nothing)
        Me.lstUrlAlias.UseCompatibleStateImageBehavior = False
        Me.lstUrlAlias.View = System.Windows.Forms.View.Details
        '
        'colURL
        '
        resources.ApplyResources(Me.colURL, "colURL")
        '
        'colAlias1
        '
        resources.ApplyResources(Me.colAlias1, "colAlias1")
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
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
        'UrlAliases
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.btnClose)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "UrlAliases"
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents lstPresetAlias As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents lstUrlAlias As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents colPresetName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlias As System.Windows.Forms.ColumnHeader
    Friend WithEvents colURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlias1 As System.Windows.Forms.ColumnHeader
End Class
