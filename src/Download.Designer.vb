<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Download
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
        Me.components = New System.ComponentModel.Container
        Me.tsCommands = New System.Windows.Forms.ToolStrip
        Me.btnAdd = New System.Windows.Forms.ToolStripButton
        Me.btnStart = New System.Windows.Forms.ToolStripButton
        Me.btnStop = New System.Windows.Forms.ToolStripButton
        Me.btnRemove = New System.Windows.Forms.ToolStripButton
        Me.btnDetails = New System.Windows.Forms.ToolStripButton
        Me.btnPreferences = New System.Windows.Forms.ToolStripButton
        Me.dgvDownloads = New System.Windows.Forms.DataGridView
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSourceSize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTargetSize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPercent = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpeed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSource = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTarget = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCommand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colLog = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUser = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tmrScheduler = New System.Windows.Forms.Timer(Me.components)
        Me.tsCommands.SuspendLayout()
        CType(Me.dgvDownloads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsCommands
        '
        Me.tsCommands.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnStart, Me.btnStop, Me.btnRemove, Me.btnDetails, Me.btnPreferences})
        Me.tsCommands.Location = New System.Drawing.Point(0, 0)
        Me.tsCommands.Name = "tsCommands"
        Me.tsCommands.Size = New System.Drawing.Size(760, 25)
        Me.tsCommands.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Add..."
        Me.btnAdd.ToolTipText = "Add a new HTTP or FTP download"
        '
        'btnStart
        '
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Text = "Start"
        Me.btnStart.ToolTipText = "Start or resume the selected downloads"
        '
        'btnStop
        '
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Text = "Stop all"
        Me.btnStop.ToolTipText = "Pause every download"
        '
        'btnRemove
        '
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.ToolTipText = "Remove the selected downloads from the list"
        '
        'btnDetails
        '
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Text = "Details"
        Me.btnDetails.ToolTipText = "Show source, target and log of the download"
        '
        'btnPreferences
        '
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.Text = "Preferences..."
        Me.btnPreferences.ToolTipText = "Download folder and number of simultaneous downloads"
        '
        'dgvDownloads
        '
        Me.dgvDownloads.AllowUserToAddRows = False
        Me.dgvDownloads.AllowUserToDeleteRows = False
        Me.dgvDownloads.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDownloads.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colSourceSize, Me.colTargetSize, Me.colPercent, Me.colSpeed, Me.colStatus, Me.colSource, Me.colTarget, Me.colCommand, Me.colLog, Me.colUser, Me.colPassword})
        Me.dgvDownloads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDownloads.Location = New System.Drawing.Point(0, 25)
        Me.dgvDownloads.Name = "dgvDownloads"
        Me.dgvDownloads.ReadOnly = True
        Me.dgvDownloads.RowHeadersVisible = False
        Me.dgvDownloads.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDownloads.Size = New System.Drawing.Size(760, 275)
        Me.dgvDownloads.TabIndex = 1
        '
        'colName
        '
        Me.colName.FillWeight = 200.0!
        Me.colName.HeaderText = "File"
        Me.colName.Name = "colName"
        '
        'colSourceSize
        '
        Me.colSourceSize.HeaderText = "Size"
        Me.colSourceSize.Name = "colSourceSize"
        '
        'colTargetSize
        '
        Me.colTargetSize.HeaderText = "Received"
        Me.colTargetSize.Name = "colTargetSize"
        '
        'colPercent
        '
        Me.colPercent.FillWeight = 60.0!
        Me.colPercent.HeaderText = "%"
        Me.colPercent.Name = "colPercent"
        '
        'colSpeed
        '
        Me.colSpeed.FillWeight = 70.0!
        Me.colSpeed.HeaderText = "Speed"
        Me.colSpeed.Name = "colSpeed"
        '
        'colStatus
        '
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        '
        'colSource
        '
        Me.colSource.FillWeight = 200.0!
        Me.colSource.HeaderText = "Source"
        Me.colSource.Name = "colSource"
        '
        'colTarget
        '
        Me.colTarget.HeaderText = "Target"
        Me.colTarget.Name = "colTarget"
        Me.colTarget.Visible = False
        '
        'colCommand
        '
        Me.colCommand.HeaderText = "Command"
        Me.colCommand.Name = "colCommand"
        Me.colCommand.Visible = False
        '
        'colLog
        '
        Me.colLog.HeaderText = "Log"
        Me.colLog.Name = "colLog"
        Me.colLog.Visible = False
        '
        'colUser
        '
        Me.colUser.HeaderText = "User"
        Me.colUser.Name = "colUser"
        Me.colUser.Visible = False
        '
        'colPassword
        '
        Me.colPassword.HeaderText = "Password"
        Me.colPassword.Name = "colPassword"
        Me.colPassword.Visible = False
        '
        'tmrScheduler
        '
        Me.tmrScheduler.Interval = 1000
        '
        'Download
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 300)
        Me.Controls.Add(Me.dgvDownloads)
        Me.Controls.Add(Me.tsCommands)
        Me.Name = "Download"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hydra Download Manager"
        Me.tsCommands.ResumeLayout(False)
        Me.tsCommands.PerformLayout()
        CType(Me.dgvDownloads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsCommands As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRemove As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreferences As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvDownloads As System.Windows.Forms.DataGridView
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSourceSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTargetSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpeed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSource As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTarget As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCommand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLog As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUser As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrScheduler As System.Windows.Forms.Timer
End Class
