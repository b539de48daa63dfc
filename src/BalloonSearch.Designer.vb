<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BalloonSearch
    Inherits System.Windows.Forms.Form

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
        Me.lblFind = New System.Windows.Forms.Label
        Me.txSearch = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnFind = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.BackColor = System.Drawing.Color.Transparent
        Me.lblFind.Location = New System.Drawing.Point(8, 11)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(30, 13)
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Find:"
        '
        'txSearch
        '
        Me.txSearch.Location = New System.Drawing.Point(44, 8)
        Me.txSearch.Name = "txSearch"
        Me.txSearch.Size = New System.Drawing.Size(170, 20)
        Me.txSearch.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(220, 6)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(60, 23)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "Find"
        '
        'BalloonSearch
        '
        Me.AcceptButton = Me.btnFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(288, 36)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.txSearch)
        Me.Controls.Add(Me.lblFind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "BalloonSearch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find in document"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnFind As DevComponents.DotNetBar.ButtonX
End Class
