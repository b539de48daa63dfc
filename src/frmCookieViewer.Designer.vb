<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCookieViewer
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
        Me.lblSite = New System.Windows.Forms.Label
        Me.lvCookies = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colValue = New System.Windows.Forms.ColumnHeader
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblSite
        '
        Me.lblSite.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Padding = New System.Windows.Forms.Padding(4)
        Me.lblSite.Size = New System.Drawing.Size(484, 24)
        '
        'lvCookies
        '
        Me.lvCookies.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colValue})
        Me.lvCookies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCookies.FullRowSelect = True
        Me.lvCookies.Name = "lvCookies"
        Me.lvCookies.TabIndex = 0
        Me.lvCookies.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 150
        '
        'colValue
        '
        Me.colValue.Text = "Value"
        Me.colValue.Width = 300
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(484, 28)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'frmCookieViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 320)
        Me.Controls.Add(Me.lvCookies)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblSite)
        Me.Name = "frmCookieViewer"
        Me.Text = "Cookies"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSite As System.Windows.Forms.Label
    Friend WithEvents lvCookies As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
