<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Feedback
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Feedback))
        Me.ErrorP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txt_content = New System.Windows.Forms.TextBox
        Me.combo_subject = New System.Windows.Forms.ComboBox
        Me.txt_web = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_mail = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_name = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.msgBoxThankyouForFeedback = New System.Windows.Forms.Label
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorP
        '
        Me.ErrorP.ContainerControl = Me
        resources.ApplyResources(Me.ErrorP, "ErrorP")
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.ErrorP.SetError(Me.Label6, resources.GetString("Label6.Error"))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.ErrorP.SetIconAlignment(Me.Label6, CType(resources.GetObject("Label6.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label6, CType(resources.GetObject("Label6.IconPadding"), Integer))
        Me.Label6.Name = "Label6"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.PictureBox1, resources.GetString("PictureBox1.Error"))
        Me.PictureBox1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.PictureBox1, CType(resources.GetObject("PictureBox1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.PictureBox1, CType(resources.GetObject("PictureBox1.IconPadding"), Integer))
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txt_content)
        Me.GroupBox1.Controls.Add(Me.combo_subject)
        Me.GroupBox1.Controls.Add(Me.txt_web)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_mail)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_name)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.ErrorP.SetError(Me.GroupBox1, resources.GetString("GroupBox1.Error"))
        Me.GroupBox1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.GroupBox1, CType(resources.GetObject("GroupBox1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.GroupBox1, CType(resources.GetObject("GroupBox1.IconPadding"), Integer))
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = Nothing
        Me.Button2.AccessibleName = Nothing
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.Button2, resources.GetString("Button2.Error"))
        Me.ErrorP.SetIconAlignment(Me.Button2, CType(resources.GetObject("Button2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Button2, CType(resources.GetObject("Button2.IconPadding"), Integer))
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.Button1, resources.GetString("Button1.Error"))
        Me.ErrorP.SetIconAlignment(Me.Button1, CType(resources.GetObject("Button1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Button1, CType(resources.GetObject("Button1.IconPadding"), Integer))
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txt_content
        '
        Me.txt_content.AccessibleDescription = Nothing
        Me.txt_content.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_content, "txt_content")
        Me.txt_content.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_content, resources.GetString("txt_content.Error"))
        Me.txt_content.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_content, CType(resources.GetObject("txt_content.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_content, CType(resources.GetObject("txt_content.IconPadding"), Integer))
        Me.txt_content.Name = "txt_content"
        '
        'combo_subject
        '
        Me.combo_subject.AccessibleDescription = Nothing
        Me.combo_subject.AccessibleName = Nothing
        resources.ApplyResources(Me.combo_subject, "combo_subject")
        Me.combo_subject.BackgroundImage = Nothing
        Me.combo_subject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ErrorP.SetError(Me.combo_subject, resources.GetString("combo_subject.Error"))
        Me.combo_subject.Font = Nothing
        Me.combo_subject.FormattingEnabled = True
        Me.ErrorP.SetIconAlignment(Me.combo_subject, CType(resources.GetObject("combo_subject.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.combo_subject, CType(resources.GetObject("combo_subject.IconPadding"), Integer))
        Me.combo_subject.Items.AddRange(New Object() {resources.GetString("combo_subject.Items"), resources.GetString("combo_subject.Items1"), resources.GetString("combo_subject.Items2")})
        Me.combo_subject.Name = "combo_subject"
        '
        'txt_web
        '
        Me.txt_web.AccessibleDescription = Nothing
        Me.txt_web.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_web, "txt_web")
        Me.txt_web.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_web, resources.GetString("txt_web.Error"))
        Me.txt_web.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_web, CType(resources.GetObject("txt_web.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_web, CType(resources.GetObject("txt_web.IconPadding"), Integer))
        Me.txt_web.Name = "txt_web"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.ErrorP.SetError(Me.Label5, resources.GetString("Label5.Error"))
        Me.Label5.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label5, CType(resources.GetObject("Label5.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label5, CType(resources.GetObject("Label5.IconPadding"), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.ErrorP.SetError(Me.Label4, resources.GetString("Label4.Error"))
        Me.Label4.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label4, CType(resources.GetObject("Label4.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label4, CType(resources.GetObject("Label4.IconPadding"), Integer))
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.ErrorP.SetError(Me.Label3, resources.GetString("Label3.Error"))
        Me.Label3.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label3, CType(resources.GetObject("Label3.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label3, CType(resources.GetObject("Label3.IconPadding"), Integer))
        Me.Label3.Name = "Label3"
        '
        'txt_mail
        '
        Me.txt_mail.AccessibleDescription = Nothing
        Me.txt_mail.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_mail, "txt_mail")
        Me.txt_mail.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_mail, resources.GetString("txt_mail.Error"))
        Me.txt_mail.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_mail, CType(resources.GetObject("txt_mail.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_mail, CType(resources.GetObject("txt_mail.IconPadding"), Integer))
        Me.txt_mail.Name = "txt_mail"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.ErrorP.SetError(Me.Label2, resources.GetString("Label2.Error"))
        Me.Label2.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label2, CType(resources.GetObject("Label2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label2, CType(resources.GetObject("Label2.IconPadding"), Integer))
        Me.Label2.Name = "Label2"
        '
        'txt_name
        '
        Me.txt_name.AccessibleDescription = Nothing
        Me.txt_name.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_name, "txt_name")
        Me.txt_name.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_name, resources.GetString("txt_name.Error"))
        Me.txt_name.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_name, CType(resources.GetObject("txt_name.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_name, CType(resources.GetObject("txt_name.IconPadding"), Integer))
        Me.txt_name.Name = "txt_name"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.ErrorP.SetError(Me.Label1, resources.GetString("Label1.Error"))
        Me.Label1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label1, CType(resources.GetObject("Label1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label1, CType(resources.GetObject("Label1.IconPadding"), Integer))
        Me.Label1.Name = "Label1"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.AccessibleDescription = Nothing
        Me.GroupPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupPanel1, "GroupPanel1")
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.msgBoxThankyouForFeedback)
        Me.GroupPanel1.Controls.Add(Me.Label6)
        Me.GroupPanel1.Controls.Add(Me.PictureBox1)
        Me.GroupPanel1.Controls.Add(Me.GroupBox1)
        Me.ErrorP.SetError(Me.GroupPanel1, resources.GetString("GroupPanel1.Error"))
        Me.GroupPanel1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.GroupPanel1, CType(resources.GetObject("GroupPanel1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.GroupPanel1, CType(resources.GetObject("GroupPanel1.IconPadding"), Integer))
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.TabStop = True
        '
        'msgBoxThankyouForFeedback
        '
        Me.msgBoxThankyouForFeedback.AccessibleDescription = Nothing
        Me.msgBoxThankyouForFeedback.AccessibleName = Nothing
        resources.ApplyResources(Me.msgBoxThankyouForFeedback, "msgBoxThankyouForFeedback")
        Me.ErrorP.SetError(Me.msgBoxThankyouForFeedback, resources.GetString("msgBoxThankyouForFeedback.Error"))
        Me.msgBoxThankyouForFeedback.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.msgBoxThankyouForFeedback, CType(resources.GetObject("msgBoxThankyouForFeedback.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.msgBoxThankyouForFeedback, CType(resources.GetObject("msgBoxThankyouForFeedback.IconPadding"), Integer))
        Me.msgBoxThankyouForFeedback.Name = "msgBoxThankyouForFeedback"
        '
        'Feedback
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.GroupPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Feedback"
        Me.TopMost = True
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrorP As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_content As System.Windows.Forms.TextBox
    Friend WithEvents combo_subject As System.Windows.Forms.ComboBox
    Friend WithEvents txt_web As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_mail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents msgBoxThankyouForFeedback As System.Windows.Forms.Label
End Class
