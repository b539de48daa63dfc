<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSecInfo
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
        Me.lblAddressCaption = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblConnectionCaption = New System.Windows.Forms.Label
        Me.lblConnection = New System.Windows.Forms.Label
        Me.lblEncryptionCaption = New System.Windows.Forms.Label
        Me.lblEncryption = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblAddressCaption
        '
        Me.lblAddressCaption.Location = New System.Drawing.Point(12, 12)
        Me.lblAddressCaption.Name = "lblAddressCaption"
        Me.lblAddressCaption.Size = New System.Drawing.Size(90, 20)
        Me.lblAddressCaption.Text = "Address:"
        '
        'lblAddress
        '
        Me.lblAddress.AutoEllipsis = True
        Me.lblAddress.Location = New System.Drawing.Point(108, 12)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(314, 20)
        '
        'lblConnectionCaption
        '
        Me.lblConnectionCaption.Location = New System.Drawing.Point(12, 38)
        Me.lblConnectionCaption.Name = "lblConnectionCaption"
        Me.lblConnectionCaption.Size = New System.Drawing.Size(90, 20)
        Me.lblConnectionCaption.Text = "Connection:"
        '
        'lblConnection
        '
        Me.lblConnection.Location = New System.Drawing.Point(108, 38)
        Me.lblConnection.Name = "lblConnection"
        Me.lblConnection.Size = New System.Drawing.Size(314, 20)
        '
        'lblEncryptionCaption
        '
        Me.lblEncryptionCaption.Location = New System.Drawing.Point(12, 64)
        Me.lblEncryptionCaption.Name = "lblEncryptionCaption"
        Me.lblEncryptionCaption.Size = New System.Drawing.Size(90, 20)
        Me.lblEncryptionCaption.Text = "Encryption:"
        '
        'lblEncryption
        '
        Me.lblEncryption.Location = New System.Drawing.Point(108, 64)
        Me.lblEncryption.Name = "lblEncryption"
        Me.lblEncryption.Size = New System.Drawing.Size(314, 20)
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(347, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 26)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'frmSecInfo
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(434, 134)
        Me.Controls.Add(Me.lblAddressCaption)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lblConnectionCaption)
        Me.Controls.Add(Me.lblConnection)
        Me.Controls.Add(Me.lblEncryptionCaption)
        Me.Controls.Add(Me.lblEncryption)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSecInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Security information"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAddressCaption As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblConnectionCaption As System.Windows.Forms.Label
    Friend WithEvents lblConnection As System.Windows.Forms.Label
    Friend WithEvents lblEncryptionCaption As System.Windows.Forms.Label
    Friend WithEvents lblEncryption As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
