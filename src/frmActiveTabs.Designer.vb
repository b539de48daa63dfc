<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActiveTabs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActiveTabs))
        Me.fPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.SuspendLayout()
        '
        'fPanel
        '
        Me.fPanel.AutoScroll = True
        Me.fPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fPanel.Location = New System.Drawing.Point(0, 0)
        Me.fPanel.Name = "fPanel"
        Me.fPanel.Size = New System.Drawing.Size(636, 479)
        Me.fPanel.TabIndex = 1
        '
        'frmActiveTabs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(636, 479)
        Me.Controls.Add(Me.fPanel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmActiveTabs"
        Me.Text = " ActiveTabs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fPanel As System.Windows.Forms.FlowLayoutPanel

End Class
