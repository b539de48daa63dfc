<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCleaner
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tmrsel As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tmrde As System.Windows.Forms.Timer
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFullClean As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnStartCleaning As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StraightLine4 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents msgCleanerContinue As System.Windows.Forms.Label
    Friend WithEvents msgFolderDoesntExists As System.Windows.Forms.Label
    Friend WithEvents msgPerformCleanup As System.Windows.Forms.Label
    Friend WithEvents StraightLine1 As Hydra.Microsoft.Samples.StraightLine
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCleaner))
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.tmrsel = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tmrde = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.btnFullClean = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine
        Me.StraightLine1 = New Hydra.Microsoft.Samples.StraightLine
        Me.btnStartCleaning = New DevComponents.DotNetBar.ButtonX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.Label13 = New System.Windows.Forms.Label
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StraightLine4 = New Hydra.Microsoft.Samples.StraightLine
        Me.msgCleanerContinue = New System.Windows.Forms.Label
        Me.msgFolderDoesntExists = New System.Windows.Forms.Label
        Me.msgPerformCleanup = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'CheckBox10
        '
        Me.CheckBox10.AccessibleDescription = Nothing
        Me.CheckBox10.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.BackgroundImage = Nothing
        Me.CheckBox10.Font = Nothing
        Me.CheckBox10.Name = "CheckBox10"
        '
        'CheckBox9
        '
        Me.CheckBox9.AccessibleDescription = Nothing
        Me.CheckBox9.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.BackgroundImage = Nothing
        Me.CheckBox9.Font = Nothing
        Me.CheckBox9.Name = "CheckBox9"
        '
        'CheckBox8
        '
        Me.CheckBox8.AccessibleDescription = Nothing
        Me.CheckBox8.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.BackgroundImage = Nothing
        Me.CheckBox8.Font = Nothing
        Me.CheckBox8.Name = "CheckBox8"
        '
        'CheckBox7
        '
        Me.CheckBox7.AccessibleDescription = Nothing
        Me.CheckBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.BackgroundImage = Nothing
        Me.CheckBox7.Font = Nothing
        Me.CheckBox7.Name = "CheckBox7"
        '
        'CheckBox6
        '
        Me.CheckBox6.AccessibleDescription = Nothing
        Me.CheckBox6.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.BackgroundImage = Nothing
        Me.CheckBox6.Font = Nothing
        Me.CheckBox6.Name = "CheckBox6"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'CheckBox5
        '
        Me.CheckBox5.AccessibleDescription = Nothing
        Me.CheckBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.BackgroundImage = Nothing
        Me.CheckBox5.Font = Nothing
        Me.CheckBox5.Name = "CheckBox5"
        '
        'CheckBox4
        '
        Me.CheckBox4.AccessibleDescription = Nothing
        Me.CheckBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.BackgroundImage = Nothing
        Me.CheckBox4.Font = Nothing
        Me.CheckBox4.Name = "CheckBox4"
        '
        'CheckBox3
        '
        Me.CheckBox3.AccessibleDescription = Nothing
        Me.CheckBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.BackgroundImage = Nothing
        Me.CheckBox3.Font = Nothing
        Me.CheckBox3.Name = "CheckBox3"
        '
        'CheckBox2
        '
        Me.CheckBox2.AccessibleDescription = Nothing
        Me.CheckBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.BackgroundImage = Nothing
        Me.CheckBox2.Font = Nothing
        Me.CheckBox2.Name = "CheckBox2"
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackgroundImage = Nothing
        Me.CheckBox1.Font = Nothing
        Me.CheckBox1.Name = "CheckBox1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'tmrsel
        '
        Me.tmrsel.Enabled = True
        Me.tmrsel.Interval = 500
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Name = "Label12"
        '
        'tmrde
        '
        Me.tmrde.Enabled = True
        Me.tmrde.Interval = 500
        '
        'CheckBox11
        '
        Me.CheckBox11.AccessibleDescription = Nothing
        Me.CheckBox11.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox11.BackgroundImage = Nothing
        Me.CheckBox11.Font = Nothing
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AccessibleDescription = Nothing
        Me.CheckBox16.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox16.BackgroundImage = Nothing
        Me.CheckBox16.Font = Nothing
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AccessibleDescription = Nothing
        Me.CheckBox15.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox15.BackgroundImage = Nothing
        Me.CheckBox15.Font = Nothing
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleDescription = Nothing
        Me.ButtonX2.AccessibleName = Nothing
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX2, "ButtonX2")
        Me.ButtonX2.Font = Nothing
        Me.ButtonX2.Name = "ButtonX2"
        '
        'CheckBox14
        '
        Me.CheckBox14.AccessibleDescription = Nothing
        Me.CheckBox14.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox14.BackgroundImage = Nothing
        Me.CheckBox14.Font = Nothing
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AccessibleDescription = Nothing
        Me.CheckBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.BackgroundImage = Nothing
        Me.CheckBox13.Font = Nothing
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AccessibleDescription = Nothing
        Me.CheckBox12.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.BackgroundImage = Nothing
        Me.CheckBox12.Font = Nothing
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
        '
        'btnFullClean
        '
        Me.btnFullClean.AccessibleDescription = Nothing
        Me.btnFullClean.AccessibleName = Nothing
        Me.btnFullClean.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnFullClean, "btnFullClean")
        Me.btnFullClean.Font = Nothing
        Me.btnFullClean.Name = "btnFullClean"
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.StraightLine2)
        Me.PanelEx1.Controls.Add(Me.StraightLine1)
        Me.PanelEx1.Controls.Add(Me.btnStartCleaning)
        Me.PanelEx1.Controls.Add(Me.CheckBox1)
        Me.PanelEx1.Controls.Add(Me.CheckBox2)
        Me.PanelEx1.Controls.Add(Me.CheckBox3)
        Me.PanelEx1.Controls.Add(Me.CheckBox4)
        Me.PanelEx1.Controls.Add(Me.CheckBox5)
        Me.PanelEx1.Controls.Add(Me.CheckBox7)
        Me.PanelEx1.Controls.Add(Me.CheckBox6)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.CheckBox10)
        Me.PanelEx1.Controls.Add(Me.CheckBox8)
        Me.PanelEx1.Controls.Add(Me.CheckBox9)
        Me.PanelEx1.Font = Nothing
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'StraightLine2
        '
        Me.StraightLine2.AccessibleDescription = Nothing
        Me.StraightLine2.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine2, "StraightLine2")
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.BackgroundImage = Nothing
        Me.StraightLine2.Font = Nothing
        Me.StraightLine2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine2.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine2.Name = "StraightLine2"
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
        'btnStartCleaning
        '
        Me.btnStartCleaning.AccessibleDescription = Nothing
        Me.btnStartCleaning.AccessibleName = Nothing
        Me.btnStartCleaning.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnStartCleaning, "btnStartCleaning")
        Me.btnStartCleaning.Font = Nothing
        Me.btnStartCleaning.Name = "btnStartCleaning"
        '
        'PanelEx2
        '
        Me.PanelEx2.AccessibleDescription = Nothing
        Me.PanelEx2.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx2, "PanelEx2")
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Label13)
        Me.PanelEx2.Controls.Add(Me.StraightLine3)
        Me.PanelEx2.Controls.Add(Me.CheckBox15)
        Me.PanelEx2.Controls.Add(Me.CheckBox16)
        Me.PanelEx2.Controls.Add(Me.CheckBox13)
        Me.PanelEx2.Controls.Add(Me.CheckBox14)
        Me.PanelEx2.Controls.Add(Me.ButtonX2)
        Me.PanelEx2.Controls.Add(Me.CheckBox11)
        Me.PanelEx2.Controls.Add(Me.CheckBox12)
        Me.PanelEx2.Font = Nothing
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'StraightLine3
        '
        Me.StraightLine3.AccessibleDescription = Nothing
        Me.StraightLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine3, "StraightLine3")
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.BackgroundImage = Nothing
        Me.StraightLine3.Font = Nothing
        Me.StraightLine3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine3.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.remove2
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'StraightLine4
        '
        Me.StraightLine4.AccessibleDescription = Nothing
        Me.StraightLine4.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine4, "StraightLine4")
        Me.StraightLine4.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine4.BackgroundImage = Nothing
        Me.StraightLine4.Font = Nothing
        Me.StraightLine4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.StraightLine4.LineType = Hydra.Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine4.Name = "StraightLine4"
        '
        'msgCleanerContinue
        '
        Me.msgCleanerContinue.AccessibleDescription = Nothing
        Me.msgCleanerContinue.AccessibleName = Nothing
        resources.ApplyResources(Me.msgCleanerContinue, "msgCleanerContinue")
        Me.msgCleanerContinue.Font = Nothing
        Me.msgCleanerContinue.Name = "msgCleanerContinue"
        '
        'msgFolderDoesntExists
        '
        Me.msgFolderDoesntExists.AccessibleDescription = Nothing
        Me.msgFolderDoesntExists.AccessibleName = Nothing
        resources.ApplyResources(Me.msgFolderDoesntExists, "msgFolderDoesntExists")
        Me.msgFolderDoesntExists.Font = Nothing
        Me.msgFolderDoesntExists.Name = "msgFolderDoesntExists"
        '
        'msgPerformCleanup
        '
        Me.msgPerformCleanup.AccessibleDescription = Nothing
        Me.msgPerformCleanup.AccessibleName = Nothing
        resources.ApplyResources(Me.msgPerformCleanup, "msgPerformCleanup")
        Me.msgPerformCleanup.Font = Nothing
        Me.msgPerformCleanup.Name = "msgPerformCleanup"
        '
        'frmCleaner
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgPerformCleanup)
        Me.Controls.Add(Me.msgFolderDoesntExists)
        Me.Controls.Add(Me.msgCleanerContinue)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StraightLine4)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.btnFullClean)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmCleaner"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
