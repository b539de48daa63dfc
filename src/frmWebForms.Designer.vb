<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebForms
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebForms))
    Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
    Me.Label1 = New System.Windows.Forms.Label
    Me.lstFormContents = New DevComponents.DotNetBar.Controls.ListViewEx
    Me.colType = New System.Windows.Forms.ColumnHeader
    Me.colName = New System.Windows.Forms.ColumnHeader
    Me.colContents = New System.Windows.Forms.ColumnHeader
    Me.lstForms = New DevComponents.DotNetBar.Controls.ListViewEx
    Me.colForms = New System.Windows.Forms.ColumnHeader
    Me.btnClose = New DevComponents.DotNetBar.ButtonX
    Me.btnRemove = New DevComponents.DotNetBar.ButtonX
    Me.Label4 = New System.Windows.Forms.Label
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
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
    Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.PanelEx1.Controls.Add(Me.Label1)
    Me.PanelEx1.Controls.Add(Me.lstFormContents)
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
    'Label1
    '
    Me.Label1.AccessibleDescription = Nothing
    Me.Label1.AccessibleName = Nothing
    resources.ApplyResources(Me.Label1, "Label1")
    Me.Label1.Name = "Label1"
    '
    'lstFormContents
    '
    Me.lstFormContents.AccessibleDescription = Nothing
    Me.lstFormContents.AccessibleName = Nothing
    resources.ApplyResources(Me.lstFormContents, "lstFormContents")
    Me.lstFormContents.BackgroundImage = Nothing
    '
    '
    '
    Me.lstFormContents.Border.Class = "ListViewBorder"
    Me.lstFormContents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colType, Me.colName, Me.colContents})
    Me.lstFormContents.Name = "lstFormContents"
    Me.lstFormContents.UseCompatibleStateImageBehavior = False
    Me.lstFormContents.View = System.Windows.Forms.View.Details
    '
    'colType
    '
    resources.ApplyResources(Me.colType, "colType")
    '
    'colName
    '
    resources.ApplyResources(Me.colName, "colName")
    '
    'colContents
    '
    resources.ApplyResources(Me.colContents, "colContents")
    '
    'lstForms
    '
    Me.lstForms.AccessibleDescription = Nothing
    Me.lstForms.AccessibleName = Nothing
    resources.ApplyResources(Me.lstForms, "lstForms")
    Me.lstForms.BackgroundImage = Nothing
    '
    '
    '
    Me.lstForms.Border.Class = "ListViewBorder"
    Me.lstForms.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colForms})
    Me.lstForms.Font = Nothing
    Me.lstForms.Name = "lstForms"
    Me.lstForms.UseCompatibleStateImageBehavior = False
    Me.lstForms.View = System.Windows.Forms.View.Details
    '
    'colForms
    '
    resources.ApplyResources(Me.colForms, "colForms")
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
    'btnRemove
    '
    Me.btnRemove.AccessibleDescription = Nothing
    Me.btnRemove.AccessibleName = Nothing
    Me.btnRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    resources.ApplyResources(Me.btnRemove, "btnRemove")
    Me.btnRemove.Font = Nothing
    Me.btnRemove.Name = "btnRemove"
    '
    'Label4
    '
    Me.Label4.AccessibleDescription = Nothing
    Me.Label4.AccessibleName = Nothing
    resources.ApplyResources(Me.Label4, "Label4")
    Me.Label4.Font = Nothing
    Me.Label4.Name = "Label4"
    '
    'PictureBox1
    '
    Me.PictureBox1.AccessibleDescription = Nothing
    Me.PictureBox1.AccessibleName = Nothing
    resources.ApplyResources(Me.PictureBox1, "PictureBox1")
    Me.PictureBox1.BackgroundImage = Nothing
    Me.PictureBox1.Font = Nothing
    Me.PictureBox1.Image = Global.Hydra.My.Resources.Resources.edit2
    Me.PictureBox1.ImageLocation = Nothing
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.TabStop = False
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
    'frmWebForms
    '
    Me.AccessibleDescription = Nothing
    Me.AccessibleName = Nothing
    resources.ApplyResources(Me, "$this")
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackgroundImage = Nothing
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.StraightLine1)
    Me.Controls.Add(Me.btnRemove)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.lstForms)
    Me.Controls.Add(Me.PanelEx1)
    Me.Font = Nothing
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmWebForms"
    Me.PanelEx1.ResumeLayout(False)
    Me.PanelEx1.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents lstFormContents As DevComponents.DotNetBar.Controls.ListViewEx
  Friend WithEvents colType As System.Windows.Forms.ColumnHeader
  Friend WithEvents colName As System.Windows.Forms.ColumnHeader
  Friend WithEvents colContents As System.Windows.Forms.ColumnHeader
  Friend WithEvents lstForms As DevComponents.DotNetBar.Controls.ListViewEx
  Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
  Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
  Friend WithEvents colForms As System.Windows.Forms.ColumnHeader
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
End Class
