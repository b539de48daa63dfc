<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Properties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Properties))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lbl_size = New System.Windows.Forms.Label
        Me.lbl_completed = New System.Windows.Forms.Label
        Me.lbl_type = New System.Windows.Forms.Label
        Me.txt_desc = New System.Windows.Forms.TextBox
        Me.txt_file = New System.Windows.Forms.TextBox
        Me.txt_tag = New System.Windows.Forms.TextBox
        Me.txt_url = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.lbl_file = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.lbl_size)
        Me.TabPage1.Controls.Add(Me.lbl_completed)
        Me.TabPage1.Controls.Add(Me.lbl_type)
        Me.TabPage1.Controls.Add(Me.txt_desc)
        Me.TabPage1.Controls.Add(Me.txt_file)
        Me.TabPage1.Controls.Add(Me.txt_tag)
        Me.TabPage1.Controls.Add(Me.txt_url)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.StraightLine3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.StraightLine2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.StraightLine1)
        Me.TabPage1.Controls.Add(Me.lbl_file)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lbl_size
        '
        Me.lbl_size.AccessibleDescription = Nothing
        Me.lbl_size.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_size, "lbl_size")
        Me.lbl_size.Font = Nothing
        Me.lbl_size.Name = "lbl_size"
        '
        'lbl_completed
        '
        Me.lbl_completed.AccessibleDescription = Nothing
        Me.lbl_completed.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_completed, "lbl_completed")
        Me.lbl_completed.Font = Nothing
        Me.lbl_completed.Name = "lbl_completed"
        '
        'lbl_type
        '
        Me.lbl_type.AccessibleDescription = Nothing
        Me.lbl_type.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_type, "lbl_type")
        Me.lbl_type.Font = Nothing
        Me.lbl_type.Name = "lbl_type"
        '
        'txt_desc
        '
        Me.txt_desc.AccessibleDescription = Nothing
        Me.txt_desc.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_desc, "txt_desc")
        Me.txt_desc.BackgroundImage = Nothing
        Me.txt_desc.Font = Nothing
        Me.txt_desc.Name = "txt_desc"
        '
        'txt_file
        '
        Me.txt_file.AccessibleDescription = Nothing
        Me.txt_file.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_file, "txt_file")
        Me.txt_file.BackgroundImage = Nothing
        Me.txt_file.Font = Nothing
        Me.txt_file.Name = "txt_file"
        Me.txt_file.ReadOnly = True
        '
        'txt_tag
        '
        Me.txt_tag.AccessibleDescription = Nothing
        Me.txt_tag.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_tag, "txt_tag")
        Me.txt_tag.BackgroundImage = Nothing
        Me.txt_tag.Font = Nothing
        Me.txt_tag.Name = "txt_tag"
        '
        'txt_url
        '
        Me.txt_url.AccessibleDescription = Nothing
        Me.txt_url.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_url, "txt_url")
        Me.txt_url.BackgroundImage = Nothing
        Me.txt_url.Font = Nothing
        Me.txt_url.Name = "txt_url"
        Me.txt_url.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'StraightLine3
        '
        Me.StraightLine3.AccessibleDescription = Nothing
        Me.StraightLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine3, "StraightLine3")
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.BackgroundImage = Nothing
        Me.StraightLine3.Font = Nothing
        Me.StraightLine3.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'StraightLine2
        '
        Me.StraightLine2.AccessibleDescription = Nothing
        Me.StraightLine2.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine2, "StraightLine2")
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.BackgroundImage = Nothing
        Me.StraightLine2.Font = Nothing
        Me.StraightLine2.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine2.Name = "StraightLine2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'StraightLine1
        '
        Me.StraightLine1.AccessibleDescription = Nothing
        Me.StraightLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine1, "StraightLine1")
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.BackgroundImage = Nothing
        Me.StraightLine1.Font = Nothing
        Me.StraightLine1.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Name = "StraightLine1"
        '
        'lbl_file
        '
        Me.lbl_file.AccessibleDescription = Nothing
        Me.lbl_file.AccessibleName = Nothing
        resources.ApplyResources(Me.lbl_file, "lbl_file")
        Me.lbl_file.Font = Nothing
        Me.lbl_file.Name = "lbl_file"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btn_cancel
        '
        Me.btn_cancel.AccessibleDescription = Nothing
        Me.btn_cancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btn_cancel, "btn_cancel")
        Me.btn_cancel.BackgroundImage = Nothing
        Me.btn_cancel.Font = Nothing
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.AccessibleDescription = Nothing
        Me.btn_ok.AccessibleName = Nothing
        resources.ApplyResources(Me.btn_ok, "btn_ok")
        Me.btn_ok.BackgroundImage = Nothing
        Me.btn_ok.Font = Nothing
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Properties
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = Nothing
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Properties"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_file As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents txt_desc As System.Windows.Forms.TextBox
    Friend WithEvents txt_file As System.Windows.Forms.TextBox
    Friend WithEvents txt_tag As System.Windows.Forms.TextBox
    Friend WithEvents txt_url As System.Windows.Forms.TextBox
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents lbl_size As System.Windows.Forms.Label
    Friend WithEvents lbl_completed As System.Windows.Forms.Label
    Friend WithEvents lbl_type As System.Windows.Forms.Label
End Class
