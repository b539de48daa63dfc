<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewPreset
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewPreset))
        Me.txName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txAlias = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.StraightLine3 = New Microsoft.Samples.StraightLine
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.txName.ButtonCustom.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txName.ButtonCustom.Image = Nothing
        Me.txName.ButtonCustom.Text = resources.GetString("txName.ButtonCustom.Text")
        Me.txName.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txName.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txName.ButtonCustom2.Image = Nothing
        Me.txName.ButtonCustom2.Text = resources.GetString("txName.ButtonCustom2.Text")
        Me.txName.Font = Nothing
        Me.txName.Name = "txName"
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
        Me.txDescription.ButtonCustom.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txDescription.ButtonCustom.Image = Nothing
        Me.txDescription.ButtonCustom.Text = resources.GetString("txDescription.ButtonCustom.Text")
        Me.txDescription.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txDescription.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txDescription.ButtonCustom2.Image = Nothing
        Me.txDescription.ButtonCustom2.Text = resources.GetString("txDescription.ButtonCustom2.Text")
        Me.txDescription.Font = Nothing
        Me.txDescription.Name = "txDescription"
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
        Me.txAlias.ButtonCustom.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txAlias.ButtonCustom.Image = Nothing
        Me.txAlias.ButtonCustom.Text = resources.GetString("txAlias.ButtonCustom.Text")
        Me.txAlias.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom2.DisplayPosition"), DevComponents.DotNetBar.ButtonPosition)
        Me.txAlias.ButtonCustom2.Image = Nothing
        Me.txAlias.ButtonCustom2.Text = resources.GetString("txAlias.ButtonCustom2.Text")
        Me.txAlias.Font = Nothing
        Me.txAlias.Name = "txAlias"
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
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Font = Nothing
        Me.ButtonX1.Name = "ButtonX1"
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
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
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
        'frmNewPreset
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txAlias)
        Me.Controls.Add(Me.txDescription)
        Me.Controls.Add(Me.txName)
        Me.Font = Nothing
        Me.Name = "frmNewPreset"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txAlias As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StraightLine3 As Microsoft.Samples.StraightLine
End Class
