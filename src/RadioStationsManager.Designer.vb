<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RadioStationsManager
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
        Me.lstStations = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colLocation = New System.Windows.Forms.ColumnHeader
        Me.colFormat = New System.Windows.Forms.ColumnHeader
        Me.colWebsite = New System.Windows.Forms.ColumnHeader
        Me.colUri = New System.Windows.Forms.ColumnHeader
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX
        Me.btnRemove = New DevComponents.DotNetBar.ButtonX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.SuspendLayout()
        '
        'lstStations
        '
        Me.lstStations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colLocation, Me.colFormat, Me.colWebsite, Me.colUri})
        Me.lstStations.FullRowSelect = True
        Me.lstStations.HideSelection = False
        Me.lstStations.Location = New System.Drawing.Point(12, 12)
        Me.lstStations.Name = "lstStations"
        Me.lstStations.Size = New System.Drawing.Size(560, 260)
        Me.lstStations.TabIndex = 0
        Me.lstStations.UseCompatibleStateImageBehavior = False
        Me.lstStations.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 150
        '
        'colLocation
        '
        Me.colLocation.Text = "Location"
        Me.colLocation.Width = 90
        '
        'colFormat
        '
        Me.colFormat.Text = "Genre"
        Me.colFormat.Width = 80
        '
        'colWebsite
        '
        Me.colWebsite.Text = "Website"
        Me.colWebsite.Width = 110
        '
        'colUri
        '
        Me.colUri.Text = "Stream"
        Me.colUri.Width = 120
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 282)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 23)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add station..."
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(108, 282)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(90, 23)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "Remove"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(497, 282)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'RadioStationsManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(584, 316)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lstStations)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RadioStationsManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Radio stations"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstStations As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFormat As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWebsite As System.Windows.Forms.ColumnHeader
    Friend WithEvents colUri As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
End Class
