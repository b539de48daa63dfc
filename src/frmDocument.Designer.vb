<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocument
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
        Me.rtbDocument = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtbDocument
        '
        Me.rtbDocument.AcceptsTab = True
        Me.rtbDocument.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbDocument.HideSelection = False
        Me.rtbDocument.Location = New System.Drawing.Point(0, 0)
        Me.rtbDocument.Name = "rtbDocument"
        Me.rtbDocument.Size = New System.Drawing.Size(640, 480)
        Me.rtbDocument.TabIndex = 0
        Me.rtbDocument.Text = ""
        '
        'frmDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.rtbDocument)
        Me.Name = "frmDocument"
        Me.Text = "Document"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbDocument As System.Windows.Forms.RichTextBox
End Class
