<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocExplorer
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tvDom = New System.Windows.Forms.TreeView
        Me.deWB = New Hydra.exBrowser(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvDom)
        Me.SplitContainer1.Panel2.Controls.Add(Me.deWB)
        Me.SplitContainer1.Size = New System.Drawing.Size(760, 500)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 0
        '
        'tvDom
        '
        Me.tvDom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvDom.HideSelection = False
        Me.tvDom.Name = "tvDom"
        Me.tvDom.TabIndex = 0
        '
        'deWB
        '
        Me.deWB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.deWB.Name = "deWB"
        Me.deWB.ScriptErrorsSuppressed = True
        Me.deWB.TabIndex = 0
        '
        'frmDocExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 500)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmDocExplorer"
        Me.Text = "Document explorer"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvDom As System.Windows.Forms.TreeView
    Friend WithEvents deWB As Hydra.exBrowser
End Class
