<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BookmarkletQuickAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BookmarkletQuickAdd))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txCode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txname = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.cbCategories = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.chkAddToPopup = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAutorun = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkCanAutorun = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.dgURLs = New System.Windows.Forms.DataGridView
        Me.URLs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSave = New DevComponents.DotNetBar.ButtonX
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.msgBmkAddSaveChanges = New System.Windows.Forms.Label
        Me.msgBkmAddDataMissing = New System.Windows.Forms.Label
        Me.msgAddBookmarklet1 = New System.Windows.Forms.Label
        Me.msgAddBookmarklet2 = New System.Windows.Forms.Label
        CType(Me.dgURLs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'txCode
        '
        Me.txCode.AccessibleDescription = Nothing
        Me.txCode.AccessibleName = Nothing
        resources.ApplyResources(Me.txCode, "txCode")
        Me.txCode.BackgroundImage = Nothing
        '
        '
        '
        Me.txCode.Border.Class = "TextBoxBorder"
        Me.txCode.ButtonCustom.DisplayPosition = CType(resources.GetObject("txCode.ButtonCustom.DisplayPosition"), Integer)
        Me.txCode.ButtonCustom.Image = Nothing
        Me.txCode.ButtonCustom.Text = resources.GetString("txCode.ButtonCustom.Text")
        Me.txCode.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txCode.ButtonCustom2.DisplayPosition"), Integer)
        Me.txCode.ButtonCustom2.Image = Nothing
        Me.txCode.ButtonCustom2.Text = resources.GetString("txCode.ButtonCustom2.Text")
        Me.txCode.Font = Nothing
        Me.txCode.Name = "txCode"
        '
        'txname
        '
        Me.txname.AccessibleDescription = Nothing
        Me.txname.AccessibleName = Nothing
        resources.ApplyResources(Me.txname, "txname")
        Me.txname.BackgroundImage = Nothing
        '
        '
        '
        Me.txname.Border.Class = "TextBoxBorder"
        Me.txname.ButtonCustom.DisplayPosition = CType(resources.GetObject("txname.ButtonCustom.DisplayPosition"), Integer)
        Me.txname.ButtonCustom.Image = Nothing
        Me.txname.ButtonCustom.Text = resources.GetString("txname.ButtonCustom.Text")
        Me.txname.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txname.ButtonCustom2.DisplayPosition"), Integer)
        Me.txname.ButtonCustom2.Image = Nothing
        Me.txname.ButtonCustom2.Text = resources.GetString("txname.ButtonCustom2.Text")
        Me.txname.Font = Nothing
        Me.txname.Name = "txname"
        '
        'cbCategories
        '
        Me.cbCategories.AccessibleDescription = Nothing
        Me.cbCategories.AccessibleName = Nothing
        resources.ApplyResources(Me.cbCategories, "cbCategories")
        Me.cbCategories.BackgroundImage = Nothing
        Me.cbCategories.DisplayMember = "Text"
        Me.cbCategories.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbCategories.Font = Nothing
        Me.cbCategories.FormattingEnabled = True
        Me.cbCategories.Name = "cbCategories"
        '
        'chkAddToPopup
        '
        Me.chkAddToPopup.AccessibleDescription = Nothing
        Me.chkAddToPopup.AccessibleName = Nothing
        resources.ApplyResources(Me.chkAddToPopup, "chkAddToPopup")
        Me.chkAddToPopup.BackgroundImage = Nothing
        Me.chkAddToPopup.Font = Nothing
        Me.chkAddToPopup.Name = "chkAddToPopup"
        '
        'chkAutorun
        '
        Me.chkAutorun.AccessibleDescription = Nothing
        Me.chkAutorun.AccessibleName = Nothing
        resources.ApplyResources(Me.chkAutorun, "chkAutorun")
        Me.chkAutorun.BackgroundImage = Nothing
        Me.chkAutorun.Font = Nothing
        Me.chkAutorun.Name = "chkAutorun"
        '
        'chkCanAutorun
        '
        Me.chkCanAutorun.AccessibleDescription = Nothing
        Me.chkCanAutorun.AccessibleName = Nothing
        resources.ApplyResources(Me.chkCanAutorun, "chkCanAutorun")
        Me.chkCanAutorun.BackgroundImage = Nothing
        Me.chkCanAutorun.Font = Nothing
        Me.chkCanAutorun.Name = "chkCanAutorun"
        '
        'dgURLs
        '
        Me.dgURLs.AccessibleDescription = Nothing
        Me.dgURLs.AccessibleName = Nothing
        resources.ApplyResources(Me.dgURLs, "dgURLs")
        Me.dgURLs.BackgroundColor = System.Drawing.Color.LightGray
        Me.dgURLs.BackgroundImage = Nothing
        Me.dgURLs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgURLs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.URLs})
        Me.dgURLs.Font = Nothing
        Me.dgURLs.Name = "dgURLs"
        '
        'URLs
        '
        Me.URLs.FillWeight = 200.0!
        resources.ApplyResources(Me.URLs, "URLs")
        Me.URLs.Name = "URLs"
        '
        'btnSave
        '
        Me.btnSave.AccessibleDescription = Nothing
        Me.btnSave.AccessibleName = Nothing
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Font = Nothing
        Me.btnSave.Name = "btnSave"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.run2
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'StraightLine1
        '
        Me.StraightLine1.AccessibleDescription = Nothing
        Me.StraightLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine1, "StraightLine1")
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.BackgroundImage = Nothing
        Me.StraightLine1.Font = Nothing
        Me.StraightLine1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine1.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Name = "StraightLine1"
        '
        'msgBmkAddSaveChanges
        '
        Me.msgBmkAddSaveChanges.AccessibleDescription = Nothing
        Me.msgBmkAddSaveChanges.AccessibleName = Nothing
        resources.ApplyResources(Me.msgBmkAddSaveChanges, "msgBmkAddSaveChanges")
        Me.msgBmkAddSaveChanges.Font = Nothing
        Me.msgBmkAddSaveChanges.Name = "msgBmkAddSaveChanges"
        '
        'msgBkmAddDataMissing
        '
        Me.msgBkmAddDataMissing.AccessibleDescription = Nothing
        Me.msgBkmAddDataMissing.AccessibleName = Nothing
        resources.ApplyResources(Me.msgBkmAddDataMissing, "msgBkmAddDataMissing")
        Me.msgBkmAddDataMissing.Font = Nothing
        Me.msgBkmAddDataMissing.Name = "msgBkmAddDataMissing"
        '
        'msgAddBookmarklet1
        '
        Me.msgAddBookmarklet1.AccessibleDescription = Nothing
        Me.msgAddBookmarklet1.AccessibleName = Nothing
        resources.ApplyResources(Me.msgAddBookmarklet1, "msgAddBookmarklet1")
        Me.msgAddBookmarklet1.Font = Nothing
        Me.msgAddBookmarklet1.Name = "msgAddBookmarklet1"
        '
        'msgAddBookmarklet2
        '
        Me.msgAddBookmarklet2.AccessibleDescription = Nothing
        Me.msgAddBookmarklet2.AccessibleName = Nothing
        resources.ApplyResources(Me.msgAddBookmarklet2, "msgAddBookmarklet2")
        Me.msgAddBookmarklet2.Font = Nothing
        Me.msgAddBookmarklet2.Name = "msgAddBookmarklet2"
        '
        'BookmarkletQuickAdd
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgAddBookmarklet2)
        Me.Controls.Add(Me.msgAddBookmarklet1)
        Me.Controls.Add(Me.msgBkmAddDataMissing)
        Me.Controls.Add(Me.msgBmkAddSaveChanges)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StraightLine1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.dgURLs)
        Me.Controls.Add(Me.chkAddToPopup)
        Me.Controls.Add(Me.chkAutorun)
        Me.Controls.Add(Me.chkCanAutorun)
        Me.Controls.Add(Me.cbCategories)
        Me.Controls.Add(Me.txname)
        Me.Controls.Add(Me.txCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BookmarkletQuickAdd"
        Me.ShowInTaskbar = False
        CType(Me.dgURLs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cbCategories As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkAddToPopup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAutorun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkCanAutorun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dgURLs As System.Windows.Forms.DataGridView
    Friend WithEvents URLs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents msgBmkAddSaveChanges As System.Windows.Forms.Label
    Friend WithEvents msgBkmAddDataMissing As System.Windows.Forms.Label
    Friend WithEvents msgAddBookmarklet1 As System.Windows.Forms.Label
    Friend WithEvents msgAddBookmarklet2 As System.Windows.Forms.Label
End Class
