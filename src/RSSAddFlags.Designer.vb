<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSSAddFlags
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RSSAddFlags))
        Me.txFlagName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.lkpItems = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colHeader = New System.Windows.Forms.ColumnHeader
        Me.btnremove = New DevComponents.DotNetBar.ButtonX
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txFlagName
        '
        Me.txFlagName.AccessibleDescription = Nothing
        Me.txFlagName.AccessibleName = Nothing
        resources.ApplyResources(Me.txFlagName, "txFlagName")
        Me.txFlagName.BackgroundImage = Nothing
        '
        '
        '
        Me.txFlagName.Border.Class = "TextBoxBorder"
        Me.txFlagName.ButtonCustom.DisplayPosition = CType(resources.GetObject("txFlagName.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplayPosition)
        Me.txFlagName.ButtonCustom.Image = Nothing
        Me.txFlagName.ButtonCustom.Text = resources.GetString("txFlagName.ButtonCustom.Text")
        Me.txFlagName.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txFlagName.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.eButtonDisplayPosition)
        Me.txFlagName.ButtonCustom2.Image = Nothing
        Me.txFlagName.ButtonCustom2.Text = resources.GetString("txFlagName.ButtonCustom2.Text")
        Me.txFlagName.Font = Nothing
        Me.txFlagName.Name = "txFlagName"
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
        'lkpItems
        '
        Me.lkpItems.AccessibleDescription = Nothing
        Me.lkpItems.AccessibleName = Nothing
        resources.ApplyResources(Me.lkpItems, "lkpItems")
        Me.lkpItems.BackgroundImage = Nothing
        '
        '
        '
        Me.lkpItems.Border.Class = "ListViewBorder"
        Me.lkpItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeader})
        Me.lkpItems.Font = Nothing
        Me.lkpItems.MultiSelect = False
        Me.lkpItems.Name = "lkpItems"
        Me.lkpItems.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lkpItems.UseCompatibleStateImageBehavior = False
        Me.lkpItems.View = System.Windows.Forms.View.Details
        '
        'colHeader
        '
        resources.ApplyResources(Me.colHeader, "colHeader")
        '
        'btnremove
        '
        Me.btnremove.AccessibleDescription = Nothing
        Me.btnremove.AccessibleName = Nothing
        Me.btnremove.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnremove, "btnremove")
        Me.btnremove.Font = Nothing
        Me.btnremove.Name = "btnremove"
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
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.flag_yellow
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'RSSAddFlags
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnremove)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.lkpItems)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txFlagName)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RSSAddFlags"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txFlagName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lkpItems As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents btnremove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents colHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
