<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInputBox))
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.txInput = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.ButtonX1.Font = Nothing
        Me.ButtonX1.Name = "ButtonX1"
        '
        'LabelX1
        '
        Me.LabelX1.AccessibleDescription = Nothing
        Me.LabelX1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX1, "LabelX1")
        Me.LabelX1.BackgroundImage = Nothing
        Me.LabelX1.Font = Nothing
        Me.LabelX1.Name = "LabelX1"
        '
        'txInput
        '
        Me.txInput.AccessibleDescription = Nothing
        Me.txInput.AccessibleName = Nothing
        resources.ApplyResources(Me.txInput, "txInput")
        Me.txInput.BackgroundImage = Nothing
        '
        '
        '
        Me.txInput.Border.Class = "TextBoxBorder"
        Me.txInput.ButtonCustom.DisplayPosition = CType(resources.GetObject("txInput.ButtonCustom.DisplayPosition"), Integer)
        Me.txInput.ButtonCustom.Image = Nothing
        Me.txInput.ButtonCustom.Text = resources.GetString("txInput.ButtonCustom.Text")
        Me.txInput.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txInput.ButtonCustom2.DisplayPosition"), Integer)
        Me.txInput.ButtonCustom2.Image = Nothing
        Me.txInput.ButtonCustom2.Text = resources.GetString("txInput.ButtonCustom2.Text")
        Me.txInput.Font = Nothing
        Me.txInput.Name = "txInput"
        '
        'LabelX2
        '
        Me.LabelX2.AccessibleDescription = Nothing
        Me.LabelX2.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelX2, "LabelX2")
        Me.LabelX2.BackgroundImage = Nothing
        Me.LabelX2.Font = Nothing
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.WordWrap = True
        '
        'frmInputBox
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.txInput)
        Me.Controls.Add(Me.ButtonX1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInputBox"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txInput As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
End Class
