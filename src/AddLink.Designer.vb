<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddLink
    Inherits DevComponents.DotNetBar.Office2007Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddLink))
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_dest = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_link = New System.Windows.Forms.TextBox
        Me.lbl_google = New System.Windows.Forms.Label
        Me.Bw = New System.ComponentModel.BackgroundWorker
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX
        Me.msgVideoSelectDest = New System.Windows.Forms.Label
        Me.msgVideoFileExists = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'txt_dest
        '
        Me.txt_dest.AccessibleDescription = Nothing
        Me.txt_dest.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_dest, "txt_dest")
        Me.txt_dest.BackgroundImage = Nothing
        Me.txt_dest.Font = Nothing
        Me.txt_dest.Name = "txt_dest"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'txt_link
        '
        Me.txt_link.AccessibleDescription = Nothing
        Me.txt_link.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_link, "txt_link")
        Me.txt_link.BackgroundImage = Nothing
        Me.txt_link.Font = Nothing
        Me.txt_link.Name = "txt_link"
        '
        'lbl_google
        '
        Me.lbl_google.AccessibleDescription = Nothing
        Me.lbl_google.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_google, "lbl_google")
        Me.lbl_google.BackColor = System.Drawing.Color.Transparent
        Me.lbl_google.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_google.Name = "lbl_google"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.folder
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Font = Nothing
        Me.ButtonX1.Name = "ButtonX1"
        '
        'msgVideoSelectDest
        '
        Me.msgVideoSelectDest.AccessibleDescription = Nothing
        Me.msgVideoSelectDest.AccessibleName = Nothing
        resources.ApplyResources(Me.msgVideoSelectDest, "msgVideoSelectDest")
        Me.msgVideoSelectDest.Font = Nothing
        Me.msgVideoSelectDest.Name = "msgVideoSelectDest"
        '
        'msgVideoFileExists
        '
        Me.msgVideoFileExists.AccessibleDescription = Nothing
        Me.msgVideoFileExists.AccessibleName = Nothing
        resources.ApplyResources(Me.msgVideoFileExists, "msgVideoFileExists")
        Me.msgVideoFileExists.Font = Nothing
        Me.msgVideoFileExists.Name = "msgVideoFileExists"
        '
        'AddLink
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgVideoFileExists)
        Me.Controls.Add(Me.msgVideoSelectDest)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.lbl_google)
        Me.Controls.Add(Me.txt_link)
        Me.Controls.Add(Me.txt_dest)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddLink"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_link As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_dest As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Bw As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_google As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents msgVideoSelectDest As System.Windows.Forms.Label
    Friend WithEvents msgVideoFileExists As System.Windows.Forms.Label


End Class
