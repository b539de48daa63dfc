<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PhishFilter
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
        Me.lblWarning = New System.Windows.Forms.Label
        Me.btnGoBack = New System.Windows.Forms.Button
        Me.btnContinue = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblWarning
        '
        Me.lblWarning.Location = New System.Drawing.Point(12, 12)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(410, 70)
        Me.lblWarning.TabIndex = 0
        Me.lblWarning.Text = "This website is reported as a phishing site: it may pretend to be another site to steal your passwords or other personal information. It is recommended that you do not continue to this site."
        '
        'btnGoBack
        '
        Me.btnGoBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnGoBack.Location = New System.Drawing.Point(12, 92)
        Me.btnGoBack.Name = "btnGoBack"
        Me.btnGoBack.Size = New System.Drawing.Size(150, 26)
        Me.btnGoBack.TabIndex = 1
        Me.btnGoBack.Text = "Do not go to this site"
        '
        'btnContinue
        '
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnContinue.Location = New System.Drawing.Point(222, 92)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(200, 26)
        Me.btnContinue.TabIndex = 2
        Me.btnContinue.Text = "Continue (not recommended)"
        '
        'PhishFilter
        '
        Me.AcceptButton = Me.btnGoBack
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnGoBack
        Me.ClientSize = New System.Drawing.Size(434, 130)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.btnGoBack)
        Me.Controls.Add(Me.btnContinue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PhishFilter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Phishing filter"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents btnGoBack As System.Windows.Forms.Button
    Friend WithEvents btnContinue As System.Windows.Forms.Button
End Class
