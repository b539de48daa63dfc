<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadAll
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDownloadAll))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MhtFileTextBox = New System.Windows.Forms.TextBox()
        Me.MemoryRadioButton = New System.Windows.Forms.RadioButton()
        Me.DiskTempRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DiskPermRadioButton = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.HtmlFileTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CompleteFileTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextFileTextBox = New System.Windows.Forms.TextBox()
        Me.IFrameCheckBox = New System.Windows.Forms.CheckBox()
        Me.ScriptCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextEncodingComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.AuthCheckBox1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.urlTextBox = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.AuthPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.AuthUserTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProxyPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ProxyUserTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProxyUrlTextBox = New System.Windows.Forms.TextBox()
        Me.ProxyAuthCheckBox = New System.Windows.Forms.CheckBox()
        Me.RecursionCheckBox = New System.Windows.Forms.CheckBox()
        Me.BrowserIdTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabControl3 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabControl4 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnViewMht = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveOnDisk = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.BuildMhtMemorybtn = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnViewHTML = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveHTML = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnViewComplete = New DevComponents.DotNetBar.ButtonX()
        Me.btnBuildFile = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.btnViewText = New DevComponents.DotNetBar.ButtonX()
        Me.btnSaveText = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ZoomSlider = New DevComponents.DotNetBar.SliderItem()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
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
        'MhtFileTextBox
        '
        Me.MhtFileTextBox.AccessibleDescription = Nothing
        Me.MhtFileTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.MhtFileTextBox, "MhtFileTextBox")
        Me.MhtFileTextBox.BackgroundImage = Nothing
        Me.MhtFileTextBox.Font = Nothing
        Me.MhtFileTextBox.Name = "MhtFileTextBox"
        '
        'MemoryRadioButton
        '
        Me.MemoryRadioButton.AccessibleDescription = Nothing
        Me.MemoryRadioButton.AccessibleName = Nothing
        resources.ApplyResources(Me.MemoryRadioButton, "MemoryRadioButton")
        Me.MemoryRadioButton.BackColor = System.Drawing.Color.Transparent
        Me.MemoryRadioButton.BackgroundImage = Nothing
        Me.MemoryRadioButton.Font = Nothing
        Me.MemoryRadioButton.Name = "MemoryRadioButton"
        Me.MemoryRadioButton.UseVisualStyleBackColor = False
        '
        'DiskTempRadioButton
        '
        Me.DiskTempRadioButton.AccessibleDescription = Nothing
        Me.DiskTempRadioButton.AccessibleName = Nothing
        resources.ApplyResources(Me.DiskTempRadioButton, "DiskTempRadioButton")
        Me.DiskTempRadioButton.BackColor = System.Drawing.Color.Transparent
        Me.DiskTempRadioButton.BackgroundImage = Nothing
        Me.DiskTempRadioButton.Font = Nothing
        Me.DiskTempRadioButton.Name = "DiskTempRadioButton"
        Me.DiskTempRadioButton.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'DiskPermRadioButton
        '
        Me.DiskPermRadioButton.AccessibleDescription = Nothing
        Me.DiskPermRadioButton.AccessibleName = Nothing
        resources.ApplyResources(Me.DiskPermRadioButton, "DiskPermRadioButton")
        Me.DiskPermRadioButton.BackColor = System.Drawing.Color.Transparent
        Me.DiskPermRadioButton.BackgroundImage = Nothing
        Me.DiskPermRadioButton.Font = Nothing
        Me.DiskPermRadioButton.Name = "DiskPermRadioButton"
        Me.DiskPermRadioButton.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'HtmlFileTextBox
        '
        Me.HtmlFileTextBox.AccessibleDescription = Nothing
        Me.HtmlFileTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.HtmlFileTextBox, "HtmlFileTextBox")
        Me.HtmlFileTextBox.BackgroundImage = Nothing
        Me.HtmlFileTextBox.Font = Nothing
        Me.HtmlFileTextBox.Name = "HtmlFileTextBox"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'CompleteFileTextBox
        '
        Me.CompleteFileTextBox.AccessibleDescription = Nothing
        Me.CompleteFileTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.CompleteFileTextBox, "CompleteFileTextBox")
        Me.CompleteFileTextBox.BackgroundImage = Nothing
        Me.CompleteFileTextBox.Font = Nothing
        Me.CompleteFileTextBox.Name = "CompleteFileTextBox"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'TextFileTextBox
        '
        Me.TextFileTextBox.AccessibleDescription = Nothing
        Me.TextFileTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.TextFileTextBox, "TextFileTextBox")
        Me.TextFileTextBox.BackgroundImage = Nothing
        Me.TextFileTextBox.Font = Nothing
        Me.TextFileTextBox.Name = "TextFileTextBox"
        '
        'IFrameCheckBox
        '
        Me.IFrameCheckBox.AccessibleDescription = Nothing
        Me.IFrameCheckBox.AccessibleName = Nothing
        resources.ApplyResources(Me.IFrameCheckBox, "IFrameCheckBox")
        Me.IFrameCheckBox.BackgroundImage = Nothing
        Me.IFrameCheckBox.Font = Nothing
        Me.IFrameCheckBox.Name = "IFrameCheckBox"
        '
        'ScriptCheckBox
        '
        Me.ScriptCheckBox.AccessibleDescription = Nothing
        Me.ScriptCheckBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ScriptCheckBox, "ScriptCheckBox")
        Me.ScriptCheckBox.BackgroundImage = Nothing
        Me.ScriptCheckBox.Font = Nothing
        Me.ScriptCheckBox.Name = "ScriptCheckBox"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'TextEncodingComboBox
        '
        Me.TextEncodingComboBox.AccessibleDescription = Nothing
        Me.TextEncodingComboBox.AccessibleName = Nothing
        resources.ApplyResources(Me.TextEncodingComboBox, "TextEncodingComboBox")
        Me.TextEncodingComboBox.BackgroundImage = Nothing
        Me.TextEncodingComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TextEncodingComboBox.Font = Nothing
        Me.TextEncodingComboBox.Items.AddRange(New Object() {resources.GetString("TextEncodingComboBox.Items"), resources.GetString("TextEncodingComboBox.Items1"), resources.GetString("TextEncodingComboBox.Items2"), resources.GetString("TextEncodingComboBox.Items3")})
        Me.TextEncodingComboBox.Name = "TextEncodingComboBox"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.AuthCheckBox1)
        Me.GroupBox1.Controls.Add(Me.urlTextBox)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.AuthPasswordTextBox)
        Me.GroupBox1.Controls.Add(Me.AuthUserTextBox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.ProxyPasswordTextBox)
        Me.GroupBox1.Controls.Add(Me.ProxyUserTextBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ProxyUrlTextBox)
        Me.GroupBox1.Controls.Add(Me.ProxyAuthCheckBox)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'AuthCheckBox1
        '
        Me.AuthCheckBox1.AccessibleDescription = Nothing
        Me.AuthCheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.AuthCheckBox1, "AuthCheckBox1")
        Me.AuthCheckBox1.BackgroundImage = Nothing
        Me.AuthCheckBox1.Font = Nothing
        Me.AuthCheckBox1.Name = "AuthCheckBox1"
        '
        'urlTextBox
        '
        Me.urlTextBox.AccessibleDescription = Nothing
        Me.urlTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.urlTextBox, "urlTextBox")
        Me.urlTextBox.BackgroundImage = Nothing
        Me.urlTextBox.Border.Class = "TextBoxBorder"
        Me.urlTextBox.ButtonCustom.DisplayPosition = CInt(resources.GetObject("urlTextBox.ButtonCustom.DisplayPosition"))
        Me.urlTextBox.ButtonCustom.Image = Nothing
        Me.urlTextBox.ButtonCustom.Text = resources.GetString("urlTextBox.ButtonCustom.Text")
        Me.urlTextBox.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("urlTextBox.ButtonCustom2.DisplayPosition"))
        Me.urlTextBox.ButtonCustom2.Image = Nothing
        Me.urlTextBox.ButtonCustom2.Text = resources.GetString("urlTextBox.ButtonCustom2.Text")
        Me.urlTextBox.Font = Nothing
        Me.urlTextBox.Name = "urlTextBox"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'AuthPasswordTextBox
        '
        Me.AuthPasswordTextBox.AccessibleDescription = Nothing
        Me.AuthPasswordTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.AuthPasswordTextBox, "AuthPasswordTextBox")
        Me.AuthPasswordTextBox.BackgroundImage = Nothing
        Me.AuthPasswordTextBox.Font = Nothing
        Me.AuthPasswordTextBox.Name = "AuthPasswordTextBox"
        '
        'AuthUserTextBox
        '
        Me.AuthUserTextBox.AccessibleDescription = Nothing
        Me.AuthUserTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.AuthUserTextBox, "AuthUserTextBox")
        Me.AuthUserTextBox.BackgroundImage = Nothing
        Me.AuthUserTextBox.Font = Nothing
        Me.AuthUserTextBox.Name = "AuthUserTextBox"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'ProxyPasswordTextBox
        '
        Me.ProxyPasswordTextBox.AccessibleDescription = Nothing
        Me.ProxyPasswordTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ProxyPasswordTextBox, "ProxyPasswordTextBox")
        Me.ProxyPasswordTextBox.BackgroundImage = Nothing
        Me.ProxyPasswordTextBox.Font = Nothing
        Me.ProxyPasswordTextBox.Name = "ProxyPasswordTextBox"
        '
        'ProxyUserTextBox
        '
        Me.ProxyUserTextBox.AccessibleDescription = Nothing
        Me.ProxyUserTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ProxyUserTextBox, "ProxyUserTextBox")
        Me.ProxyUserTextBox.BackgroundImage = Nothing
        Me.ProxyUserTextBox.Font = Nothing
        Me.ProxyUserTextBox.Name = "ProxyUserTextBox"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'ProxyUrlTextBox
        '
        Me.ProxyUrlTextBox.AccessibleDescription = Nothing
        Me.ProxyUrlTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ProxyUrlTextBox, "ProxyUrlTextBox")
        Me.ProxyUrlTextBox.BackgroundImage = Nothing
        Me.ProxyUrlTextBox.Font = Nothing
        Me.ProxyUrlTextBox.Name = "ProxyUrlTextBox"
        '
        'ProxyAuthCheckBox
        '
        Me.ProxyAuthCheckBox.AccessibleDescription = Nothing
        Me.ProxyAuthCheckBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ProxyAuthCheckBox, "ProxyAuthCheckBox")
        Me.ProxyAuthCheckBox.BackgroundImage = Nothing
        Me.ProxyAuthCheckBox.Font = Nothing
        Me.ProxyAuthCheckBox.Name = "ProxyAuthCheckBox"
        '
        'RecursionCheckBox
        '
        Me.RecursionCheckBox.AccessibleDescription = Nothing
        Me.RecursionCheckBox.AccessibleName = Nothing
        resources.ApplyResources(Me.RecursionCheckBox, "RecursionCheckBox")
        Me.RecursionCheckBox.BackgroundImage = Nothing
        Me.RecursionCheckBox.Checked = True
        Me.RecursionCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RecursionCheckBox.Font = Nothing
        Me.RecursionCheckBox.Name = "RecursionCheckBox"
        '
        'BrowserIdTextBox
        '
        Me.BrowserIdTextBox.AccessibleDescription = Nothing
        Me.BrowserIdTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.BrowserIdTextBox, "BrowserIdTextBox")
        Me.BrowserIdTextBox.BackgroundImage = Nothing
        Me.BrowserIdTextBox.Font = Nothing
        Me.BrowserIdTextBox.Name = "BrowserIdTextBox"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'TabControl3
        '
        Me.TabControl3.AccessibleDescription = Nothing
        Me.TabControl3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl3, "TabControl3")
        Me.TabControl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl3.BackgroundImage = Nothing
        Me.TabControl3.CanReorderTabs = True
        Me.TabControl3.Controls.Add(Me.TabControlPanel1)
        Me.TabControl3.Controls.Add(Me.TabControlPanel2)
        Me.TabControl3.Controls.Add(Me.TabControlPanel3)
        Me.TabControl3.Controls.Add(Me.TabControlPanel4)
        Me.TabControl3.Font = Nothing
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl3.SelectedTabIndex = 0
        Me.TabControl3.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl3.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl3.Tabs.Add(Me.TabItem1)
        Me.TabControl3.Tabs.Add(Me.TabItem2)
        Me.TabControl3.Tabs.Add(Me.TabItem3)
        Me.TabControl3.Tabs.Add(Me.TabItem4)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.AccessibleDescription = Nothing
        Me.TabControlPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel1, "TabControlPanel1")
        Me.TabControlPanel1.Controls.Add(Me.TabControl4)
        Me.TabControlPanel1.Font = Nothing
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'TabControl4
        '
        Me.TabControl4.AccessibleDescription = Nothing
        Me.TabControl4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl4, "TabControl4")
        Me.TabControl4.BackgroundImage = Nothing
        Me.TabControl4.CanReorderTabs = True
        Me.TabControl4.Controls.Add(Me.TabControlPanel5)
        Me.TabControl4.Controls.Add(Me.TabControlPanel6)
        Me.TabControl4.Font = Nothing
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl4.SelectedTabIndex = 0
        Me.TabControl4.Style = CType(10, DevComponents.DotNetBar.eTabStripStyle)
        Me.TabControl4.TabLayoutType = CType(1, DevComponents.DotNetBar.eTabLayoutType)
        Me.TabControl4.Tabs.Add(Me.TabItem5)
        Me.TabControl4.Tabs.Add(Me.TabItem6)
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.AccessibleDescription = Nothing
        Me.TabControlPanel5.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel5, "TabControlPanel5")
        Me.TabControlPanel5.Controls.Add(Me.btnViewMht)
        Me.TabControlPanel5.Controls.Add(Me.btnSaveOnDisk)
        Me.TabControlPanel5.Controls.Add(Me.Label2)
        Me.TabControlPanel5.Controls.Add(Me.MhtFileTextBox)
        Me.TabControlPanel5.Controls.Add(Me.MemoryRadioButton)
        Me.TabControlPanel5.Controls.Add(Me.DiskTempRadioButton)
        Me.TabControlPanel5.Controls.Add(Me.DiskPermRadioButton)
        Me.TabControlPanel5.Controls.Add(Me.Label6)
        Me.TabControlPanel5.Font = Nothing
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'btnViewMht
        '
        Me.btnViewMht.AccessibleDescription = Nothing
        Me.btnViewMht.AccessibleName = Nothing
        Me.btnViewMht.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnViewMht, "btnViewMht")
        Me.btnViewMht.Font = Nothing
        Me.btnViewMht.Name = "btnViewMht"
        '
        'btnSaveOnDisk
        '
        Me.btnSaveOnDisk.AccessibleDescription = Nothing
        Me.btnSaveOnDisk.AccessibleName = Nothing
        Me.btnSaveOnDisk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveOnDisk, "btnSaveOnDisk")
        Me.btnSaveOnDisk.Font = Nothing
        Me.btnSaveOnDisk.Name = "btnSaveOnDisk"
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        resources.ApplyResources(Me.TabItem5, "TabItem5")
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.AccessibleDescription = Nothing
        Me.TabControlPanel6.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel6, "TabControlPanel6")
        Me.TabControlPanel6.Controls.Add(Me.BuildMhtMemorybtn)
        Me.TabControlPanel6.Font = Nothing
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'BuildMhtMemorybtn
        '
        Me.BuildMhtMemorybtn.AccessibleDescription = Nothing
        Me.BuildMhtMemorybtn.AccessibleName = Nothing
        Me.BuildMhtMemorybtn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.BuildMhtMemorybtn, "BuildMhtMemorybtn")
        Me.BuildMhtMemorybtn.Font = Nothing
        Me.BuildMhtMemorybtn.Name = "BuildMhtMemorybtn"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        resources.ApplyResources(Me.TabItem6, "TabItem6")
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        resources.ApplyResources(Me.TabItem1, "TabItem1")
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.AccessibleDescription = Nothing
        Me.TabControlPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel2, "TabControlPanel2")
        Me.TabControlPanel2.Controls.Add(Me.btnViewHTML)
        Me.TabControlPanel2.Controls.Add(Me.btnSaveHTML)
        Me.TabControlPanel2.Controls.Add(Me.Label4)
        Me.TabControlPanel2.Controls.Add(Me.HtmlFileTextBox)
        Me.TabControlPanel2.Font = Nothing
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'btnViewHTML
        '
        Me.btnViewHTML.AccessibleDescription = Nothing
        Me.btnViewHTML.AccessibleName = Nothing
        Me.btnViewHTML.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnViewHTML, "btnViewHTML")
        Me.btnViewHTML.Font = Nothing
        Me.btnViewHTML.Name = "btnViewHTML"
        '
        'btnSaveHTML
        '
        Me.btnSaveHTML.AccessibleDescription = Nothing
        Me.btnSaveHTML.AccessibleName = Nothing
        Me.btnSaveHTML.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveHTML, "btnSaveHTML")
        Me.btnSaveHTML.Font = Nothing
        Me.btnSaveHTML.Name = "btnSaveHTML"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        resources.ApplyResources(Me.TabItem2, "TabItem2")
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.AccessibleDescription = Nothing
        Me.TabControlPanel3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel3, "TabControlPanel3")
        Me.TabControlPanel3.Controls.Add(Me.btnViewComplete)
        Me.TabControlPanel3.Controls.Add(Me.btnBuildFile)
        Me.TabControlPanel3.Controls.Add(Me.Label3)
        Me.TabControlPanel3.Controls.Add(Me.CompleteFileTextBox)
        Me.TabControlPanel3.Font = Nothing
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'btnViewComplete
        '
        Me.btnViewComplete.AccessibleDescription = Nothing
        Me.btnViewComplete.AccessibleName = Nothing
        Me.btnViewComplete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnViewComplete, "btnViewComplete")
        Me.btnViewComplete.Font = Nothing
        Me.btnViewComplete.Name = "btnViewComplete"
        '
        'btnBuildFile
        '
        Me.btnBuildFile.AccessibleDescription = Nothing
        Me.btnBuildFile.AccessibleName = Nothing
        Me.btnBuildFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnBuildFile, "btnBuildFile")
        Me.btnBuildFile.Font = Nothing
        Me.btnBuildFile.Name = "btnBuildFile"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        resources.ApplyResources(Me.TabItem3, "TabItem3")
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.AccessibleDescription = Nothing
        Me.TabControlPanel4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel4, "TabControlPanel4")
        Me.TabControlPanel4.Controls.Add(Me.btnViewText)
        Me.TabControlPanel4.Controls.Add(Me.btnSaveText)
        Me.TabControlPanel4.Controls.Add(Me.Label5)
        Me.TabControlPanel4.Controls.Add(Me.TextFileTextBox)
        Me.TabControlPanel4.Font = Nothing
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'btnViewText
        '
        Me.btnViewText.AccessibleDescription = Nothing
        Me.btnViewText.AccessibleName = Nothing
        Me.btnViewText.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnViewText, "btnViewText")
        Me.btnViewText.Font = Nothing
        Me.btnViewText.Name = "btnViewText"
        '
        'btnSaveText
        '
        Me.btnSaveText.AccessibleDescription = Nothing
        Me.btnSaveText.AccessibleName = Nothing
        Me.btnSaveText.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveText, "btnSaveText")
        Me.btnSaveText.Font = Nothing
        Me.btnSaveText.Name = "btnSaveText"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        resources.ApplyResources(Me.TabItem4, "TabItem4")
        '
        'ZoomSlider
        '
        resources.ApplyResources(Me.ZoomSlider, "ZoomSlider")
        Me.ZoomSlider.Maximum = 200
        Me.ZoomSlider.Name = "ZoomSlider"
        Me.ZoomSlider.Step = 5
        Me.ZoomSlider.Value = 100
        '
        'frmDownloadAll
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.TabControl3)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.BrowserIdTextBox)
        Me.Controls.Add(Me.RecursionCheckBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextEncodingComboBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.IFrameCheckBox)
        Me.Controls.Add(Me.ScriptCheckBox)
        Me.Font = Nothing
        Me.Name = "frmDownloadAll"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.TabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.TabControlPanel5.PerformLayout()
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel3.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CompleteFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HtmlFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IFrameCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ScriptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextEncodingComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MhtFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemoryRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DiskTempRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DiskPermRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ProxyAuthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProxyUrlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProxyUserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProxyPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AuthPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AuthUserTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RecursionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BrowserIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnViewMht As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveOnDisk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BuildMhtMemorybtn As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewHTML As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveHTML As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewComplete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBuildFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewText As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSaveText As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ZoomSlider As DevComponents.DotNetBar.SliderItem
    Friend WithEvents AuthCheckBox1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents urlTextBox As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
