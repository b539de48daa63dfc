<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RssTemplateAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RssTemplateAdd))
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX
        Me.txName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txFile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.open1 = New System.Windows.Forms.OpenFileDialog
        Me.lstTemplates = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.btnRemove = New DevComponents.DotNetBar.ButtonX
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.msgRSSTemplateDataMissing = New System.Windows.Forms.Label
        Me.msgRSSTemplateDelete = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleDescription = Nothing
        Me.btnAdd.AccessibleName = Nothing
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnAdd, "btnAdd")
        Me.btnAdd.Font = Nothing
        Me.btnAdd.Name = "btnAdd"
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
        'txFile
        '
        Me.txFile.AccessibleDescription = Nothing
        Me.txFile.AccessibleName = Nothing
        resources.ApplyResources(Me.txFile, "txFile")
        Me.txFile.BackgroundImage = Nothing
        '
        '
        '
        Me.txFile.Border.Class = "TextBoxBorder"
        Me.txFile.ButtonCustom.DisplayPosition = CType(resources.GetObject("txFile.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txFile.ButtonCustom.Image = Nothing
        Me.txFile.ButtonCustom.Text = resources.GetString("txFile.ButtonCustom.Text")
        Me.txFile.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txFile.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonPosition)
        Me.txFile.ButtonCustom2.Image = Nothing
        Me.txFile.ButtonCustom2.Text = resources.GetString("txFile.ButtonCustom2.Text")
        Me.txFile.Font = Nothing
        Me.txFile.Name = "txFile"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleDescription = Nothing
        Me.ButtonX2.AccessibleName = Nothing
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX2, "ButtonX2")
        Me.ButtonX2.Font = Nothing
        Me.ButtonX2.Name = "ButtonX2"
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
        'open1
        '
        resources.ApplyResources(Me.open1, "open1")
        '
        'lstTemplates
        '
        Me.lstTemplates.AccessibleDescription = Nothing
        Me.lstTemplates.AccessibleName = Nothing
        resources.ApplyResources(Me.lstTemplates, "lstTemplates")
        Me.lstTemplates.BackgroundImage = Nothing
        '
        '
        '
        Me.lstTemplates.Border.Class = "ListViewBorder"
        Me.lstTemplates.Font = Nothing
        Me.lstTemplates.Name = "lstTemplates"
        Me.lstTemplates.UseCompatibleStateImageBehavior = False
        Me.lstTemplates.View = System.Windows.Forms.View.List
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.btnRemove)
        Me.PanelEx1.Controls.Add(Me.lstTemplates)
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
        'btnRemove
        '
        Me.btnRemove.AccessibleDescription = Nothing
        Me.btnRemove.AccessibleName = Nothing
        Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnRemove, "btnRemove")
        Me.btnRemove.Font = Nothing
        Me.btnRemove.Name = "btnRemove"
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
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = Global.Hydra.My.Resources.Resources.info1
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'msgRSSTemplateDataMissing
        '
        Me.msgRSSTemplateDataMissing.AccessibleDescription = Nothing
        Me.msgRSSTemplateDataMissing.AccessibleName = Nothing
        resources.ApplyResources(Me.msgRSSTemplateDataMissing, "msgRSSTemplateDataMissing")
        Me.msgRSSTemplateDataMissing.Font = Nothing
        Me.msgRSSTemplateDataMissing.Name = "msgRSSTemplateDataMissing"
        '
        'msgRSSTemplateDelete
        '
        Me.msgRSSTemplateDelete.AccessibleDescription = Nothing
        Me.msgRSSTemplateDelete.AccessibleName = Nothing
        resources.ApplyResources(Me.msgRSSTemplateDelete, "msgRSSTemplateDelete")
        Me.msgRSSTemplateDelete.Font = Nothing
        Me.msgRSSTemplateDelete.Name = "msgRSSTemplateDelete"
        '
        'RssTemplateAdd
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgRSSTemplateDelete)
        Me.Controls.Add(Me.msgRSSTemplateDataMissing)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.txFile)
        Me.Controls.Add(Me.txName)
        Me.Controls.Add(Me.btnAdd)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RssTemplateAdd"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents open1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lstTemplates As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents msgRSSTemplateDataMissing As System.Windows.Forms.Label
    Friend WithEvents msgRSSTemplateDelete As System.Windows.Forms.Label
End Class
