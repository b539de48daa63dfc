<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ebaywatchParameters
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
        Me.lblKeywords = New System.Windows.Forms.Label
        Me.txKeywords = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblMaxPrice = New System.Windows.Forms.Label
        Me.txMaxPrice = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnOK = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'lblKeywords
        '
        Me.lblKeywords.AutoSize = True
        Me.lblKeywords.Location = New System.Drawing.Point(12, 15)
        Me.lblKeywords.Name = "lblKeywords"
        Me.lblKeywords.Size = New System.Drawing.Size(90, 13)
        Me.lblKeywords.TabIndex = 0
        Me.lblKeywords.Text = "Search keywords:"
        '
        'txKeywords
        '
        Me.txKeywords.Location = New System.Drawing.Point(120, 12)
        Me.txKeywords.Name = "txKeywords"
        Me.txKeywords.Size = New System.Drawing.Size(200, 20)
        Me.txKeywords.TabIndex = 1
        '
        'lblMaxPrice
        '
        Me.lblMaxPrice.AutoSize = True
        Me.lblMaxPrice.Location = New System.Drawing.Point(12, 45)
        Me.lblMaxPrice.Name = "lblMaxPrice"
        Me.lblMaxPrice.Size = New System.Drawing.Size(80, 13)
        Me.lblMaxPrice.TabIndex = 2
        Me.lblMaxPrice.Text = "Maximum price:"
        '
        'txMaxPrice
        '
        Me.txMaxPrice.Location = New System.Drawing.Point(120, 42)
        Me.txMaxPrice.Name = "txMaxPrice"
        Me.txMaxPrice.Size = New System.Drawing.Size(80, 20)
        Me.txMaxPrice.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(164, 76)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(245, 76)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'ebaywatchParameters
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(332, 110)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txMaxPrice)
        Me.Controls.Add(Me.lblMaxPrice)
        Me.Controls.Add(Me.txKeywords)
        Me.Controls.Add(Me.lblKeywords)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ebaywatchParameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "eBay Watcher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKeywords As System.Windows.Forms.Label
    Friend WithEvents txKeywords As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblMaxPrice As System.Windows.Forms.Label
    Friend WithEvents txMaxPrice As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
