Imports Hydra.Microsoft.Samples

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Configurator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configurator))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine()
        Me.btnSaveProvider = New DevComponents.DotNetBar.ButtonX()
        Me.btnNewProvider = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ListViewEx1 = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.colSites = New System.Windows.Forms.ColumnHeader()
        Me.btnRemoveSearchprovider = New DevComponents.DotNetBar.ButtonX()
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txDescription = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txAlias = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkDefault = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cbPresets = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.btnDeletePreset = New DevComponents.DotNetBar.ButtonX()
        Me.msgPresetDelete1 = New System.Windows.Forms.Label()
        Me.msgPresetsDelete2 = New System.Windows.Forms.Label()
        Me.msgDeleteFromPreset3 = New System.Windows.Forms.Label()
        Me.msgPresetSaveChanges = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.folderfavorites32
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.SuperTooltip1.SetSuperTooltip(Me.PictureBox1, Nothing)
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label7, Nothing)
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
        Me.StraightLine3.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        Me.SuperTooltip1.SetSuperTooltip(Me.StraightLine3, Nothing)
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
        Me.SuperTooltip1.SetSuperTooltip(Me.StraightLine2, Nothing)
        '
        'btnSaveProvider
        '
        Me.btnSaveProvider.AccessibleDescription = Nothing
        Me.btnSaveProvider.AccessibleName = Nothing
        Me.btnSaveProvider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveProvider, "btnSaveProvider")
        Me.btnSaveProvider.Font = Nothing
        Me.btnSaveProvider.Name = "btnSaveProvider"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnSaveProvider, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnSaveProvider.SuperTooltip"), resources.GetString("btnSaveProvider.SuperTooltip1"), resources.GetString("btnSaveProvider.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("btnSaveProvider.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'btnNewProvider
        '
        Me.btnNewProvider.AccessibleDescription = Nothing
        Me.btnNewProvider.AccessibleName = Nothing
        Me.btnNewProvider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnNewProvider, "btnNewProvider")
        Me.btnNewProvider.Font = Nothing
        Me.btnNewProvider.Name = "btnNewProvider"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnNewProvider, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnNewProvider.SuperTooltip"), resources.GetString("btnNewProvider.SuperTooltip1"), resources.GetString("btnNewProvider.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("btnNewProvider.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label4, Nothing)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.SuperTooltip1.SetSuperTooltip(Me.Label3, Nothing)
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
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.ListViewEx1)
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
        Me.SuperTooltip1.SetSuperTooltip(Me.PanelEx1, Nothing)
        '
        'ListViewEx1
        '
        Me.ListViewEx1.AccessibleDescription = Nothing
        Me.ListViewEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListViewEx1, "ListViewEx1")
        Me.ListViewEx1.BackgroundImage = Nothing
        Me.ListViewEx1.Border.Class = "ListViewBorder"
        Me.ListViewEx1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSites})
        Me.ListViewEx1.Font = Nothing
        Me.ListViewEx1.Name = "ListViewEx1"
        Me.SuperTooltip1.SetSuperTooltip(Me.ListViewEx1, Nothing)
        Me.ListViewEx1.UseCompatibleStateImageBehavior = False
        Me.ListViewEx1.View = System.Windows.Forms.View.Details
        '
        'colSites
        '
        resources.ApplyResources(Me.colSites, "colSites")
        '
        'btnRemoveSearchprovider
        '
        Me.btnRemoveSearchprovider.AccessibleDescription = Nothing
        Me.btnRemoveSearchprovider.AccessibleName = Nothing
        Me.btnRemoveSearchprovider.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnRemoveSearchprovider, "btnRemoveSearchprovider")
        Me.btnRemoveSearchprovider.Font = Nothing
        Me.btnRemoveSearchprovider.Name = "btnRemoveSearchprovider"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnRemoveSearchprovider, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnRemoveSearchprovider.SuperTooltip"), resources.GetString("btnRemoveSearchprovider.SuperTooltip1"), resources.GetString("btnRemoveSearchprovider.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("btnRemoveSearchprovider.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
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
        Me.SuperTooltip1.SetSuperTooltip(Me.StraightLine1, Nothing)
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
        'txDescription
        '
        Me.txDescription.AccessibleDescription = Nothing
        Me.txDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txDescription, "txDescription")
        Me.txDescription.BackgroundImage = Nothing
        '
        '
        '
        Me.txDescription.Border.Class = "TextBoxBorder"
        Me.txDescription.ButtonCustom.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom.DisplayPosition"), Integer)
        Me.txDescription.ButtonCustom.Image = Nothing
        Me.txDescription.ButtonCustom.Text = resources.GetString("txDescription.ButtonCustom.Text")
        Me.txDescription.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom2.DisplayPosition"), Integer)
        Me.txDescription.ButtonCustom2.Image = Nothing
        Me.txDescription.ButtonCustom2.Text = resources.GetString("txDescription.ButtonCustom2.Text")
        Me.txDescription.Font = Nothing
        Me.txDescription.Name = "txDescription"
        Me.SuperTooltip1.SetSuperTooltip(Me.txDescription, Nothing)
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = Nothing
        Me.txAlias.AccessibleName = Nothing
        resources.ApplyResources(Me.txAlias, "txAlias")
        Me.txAlias.BackgroundImage = Nothing
        '
        '
        '
        Me.txAlias.Border.Class = "TextBoxBorder"
        Me.txAlias.ButtonCustom.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom.Image = Nothing
        Me.txAlias.ButtonCustom.Text = resources.GetString("txAlias.ButtonCustom.Text")
        Me.txAlias.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom2.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom2.Image = Nothing
        Me.txAlias.ButtonCustom2.Text = resources.GetString("txAlias.ButtonCustom2.Text")
        Me.txAlias.Font = Nothing
        Me.txAlias.Name = "txAlias"
        Me.SuperTooltip1.SetSuperTooltip(Me.txAlias, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("txAlias.SuperTooltip"), resources.GetString("txAlias.SuperTooltip1"), resources.GetString("txAlias.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("txAlias.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'chkDefault
        '
        Me.chkDefault.AccessibleDescription = Nothing
        Me.chkDefault.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDefault, "chkDefault")
        Me.chkDefault.BackgroundImage = Nothing
        Me.chkDefault.Font = Nothing
        Me.chkDefault.Name = "chkDefault"
        Me.SuperTooltip1.SetSuperTooltip(Me.chkDefault, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("chkDefault.SuperTooltip"), resources.GetString("chkDefault.SuperTooltip1"), resources.GetString("chkDefault.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("chkDefault.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'cbPresets
        '
        Me.cbPresets.AccessibleDescription = Nothing
        Me.cbPresets.AccessibleName = Nothing
        resources.ApplyResources(Me.cbPresets, "cbPresets")
        Me.cbPresets.BackgroundImage = Nothing
        Me.cbPresets.DisplayMember = "Text"
        Me.cbPresets.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbPresets.Font = Nothing
        Me.cbPresets.FormattingEnabled = True
        Me.cbPresets.Name = "cbPresets"
        Me.SuperTooltip1.SetSuperTooltip(Me.cbPresets, Nothing)
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DelayTooltipHideDuration = 1500
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.SuperTooltip1.TooltipDuration = 15
        '
        'btnDeletePreset
        '
        Me.btnDeletePreset.AccessibleDescription = Nothing
        Me.btnDeletePreset.AccessibleName = Nothing
        Me.btnDeletePreset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnDeletePreset, "btnDeletePreset")
        Me.btnDeletePreset.Font = Nothing
        Me.btnDeletePreset.Name = "btnDeletePreset"
        Me.SuperTooltip1.SetSuperTooltip(Me.btnDeletePreset, New DevComponents.DotNetBar.SuperTooltipInfo(resources.GetString("btnDeletePreset.SuperTooltip"), resources.GetString("btnDeletePreset.SuperTooltip1"), resources.GetString("btnDeletePreset.SuperTooltip2"), My.Resources.Resources.help, My.Resources.Resources.red_dragon216, CType(resources.GetObject("btnDeletePreset.SuperTooltip3"), DevComponents.DotNetBar.eTooltipColor)))
        '
        'msgPresetDelete1
        '
        Me.msgPresetDelete1.AccessibleDescription = Nothing
        Me.msgPresetDelete1.AccessibleName = Nothing
        resources.ApplyResources(Me.msgPresetDelete1, "msgPresetDelete1")
        Me.msgPresetDelete1.Font = Nothing
        Me.msgPresetDelete1.Name = "msgPresetDelete1"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgPresetDelete1, Nothing)
        '
        'msgPresetsDelete2
        '
        Me.msgPresetsDelete2.AccessibleDescription = Nothing
        Me.msgPresetsDelete2.AccessibleName = Nothing
        resources.ApplyResources(Me.msgPresetsDelete2, "msgPresetsDelete2")
        Me.msgPresetsDelete2.Font = Nothing
        Me.msgPresetsDelete2.Name = "msgPresetsDelete2"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgPresetsDelete2, Nothing)
        '
        'msgDeleteFromPreset3
        '
        Me.msgDeleteFromPreset3.AccessibleDescription = Nothing
        Me.msgDeleteFromPreset3.AccessibleName = Nothing
        resources.ApplyResources(Me.msgDeleteFromPreset3, "msgDeleteFromPreset3")
        Me.msgDeleteFromPreset3.Font = Nothing
        Me.msgDeleteFromPreset3.Name = "msgDeleteFromPreset3"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgDeleteFromPreset3, Nothing)
        '
        'msgPresetSaveChanges
        '
        Me.msgPresetSaveChanges.AccessibleDescription = Nothing
        Me.msgPresetSaveChanges.AccessibleName = Nothing
        resources.ApplyResources(Me.msgPresetSaveChanges, "msgPresetSaveChanges")
        Me.msgPresetSaveChanges.Font = Nothing
        Me.msgPresetSaveChanges.Name = "msgPresetSaveChanges"
        Me.SuperTooltip1.SetSuperTooltip(Me.msgPresetSaveChanges, Nothing)
        '
        'Configurator
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgPresetSaveChanges)
        Me.Controls.Add(Me.msgDeleteFromPreset3)
        Me.Controls.Add(Me.msgPresetsDelete2)
        Me.Controls.Add(Me.msgPresetDelete1)
        Me.Controls.Add(Me.btnDeletePreset)
        Me.Controls.Add(Me.cbPresets)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.txAlias)
        Me.Controls.Add(Me.txDescription)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.btnSaveProvider)
        Me.Controls.Add(Me.btnNewProvider)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Configurator"
        Me.SuperTooltip1.SetSuperTooltip(Me, Nothing)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnSaveProvider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewProvider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnRemoveSearchprovider As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txAlias As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkDefault As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cbPresets As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ListViewEx1 As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colSites As System.Windows.Forms.ColumnHeader
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents btnDeletePreset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents msgPresetDelete1 As System.Windows.Forms.Label
    Friend WithEvents msgPresetsDelete2 As System.Windows.Forms.Label
    Friend WithEvents msgDeleteFromPreset3 As System.Windows.Forms.Label
    Friend WithEvents msgPresetSaveChanges As System.Windows.Forms.Label

End Class
