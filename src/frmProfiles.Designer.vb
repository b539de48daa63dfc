Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfiles))
        Me.TabControl1 = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.Label18 = New System.Windows.Forms.Label
        Me.txState = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txCountry = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txProfileName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txfax = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txMobile = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txURL = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txMail = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnClose = New DevComponents.DotNetBar.ButtonX
        Me.Label11 = New System.Windows.Forms.Label
        Me.txCity = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txPassword = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txUsername = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txDescription = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chkDefault = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSaveProfile = New DevComponents.DotNetBar.ButtonX
        Me.btnDeleteprofile = New DevComponents.DotNetBar.ButtonX
        Me.btnAddProfile = New DevComponents.DotNetBar.ButtonX
        Me.txZipPO = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txAddress = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txMiddleName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txLastName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.StraightLine2 = New Hydra.Microsoft.Samples.StraightLine
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ZoomSlider = New DevComponents.DotNetBar.SliderItem
        Me.lstProfiles = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colProfile = New System.Windows.Forms.ColumnHeader
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.StraightLine3 = New Hydra.Microsoft.Samples.StraightLine
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.CanReorderTabs = True
        Me.TabControl1.Controls.Add(Me.TabControlPanel1)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabControl1.SelectedTabIndex = 0
        Me.TabControl1.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.TabControl1.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl1.Tabs.Add(Me.TabItem1)
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.AccessibleDescription = Nothing
        Me.TabControlPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControlPanel1, "TabControlPanel1")
        Me.TabControlPanel1.Controls.Add(Me.Label18)
        Me.TabControlPanel1.Controls.Add(Me.txState)
        Me.TabControlPanel1.Controls.Add(Me.txCountry)
        Me.TabControlPanel1.Controls.Add(Me.txProfileName)
        Me.TabControlPanel1.Controls.Add(Me.Label16)
        Me.TabControlPanel1.Controls.Add(Me.Label15)
        Me.TabControlPanel1.Controls.Add(Me.Label14)
        Me.TabControlPanel1.Controls.Add(Me.Label13)
        Me.TabControlPanel1.Controls.Add(Me.Label12)
        Me.TabControlPanel1.Controls.Add(Me.txfax)
        Me.TabControlPanel1.Controls.Add(Me.txMobile)
        Me.TabControlPanel1.Controls.Add(Me.txPhone)
        Me.TabControlPanel1.Controls.Add(Me.txURL)
        Me.TabControlPanel1.Controls.Add(Me.txMail)
        Me.TabControlPanel1.Controls.Add(Me.btnClose)
        Me.TabControlPanel1.Controls.Add(Me.Label11)
        Me.TabControlPanel1.Controls.Add(Me.txCity)
        Me.TabControlPanel1.Controls.Add(Me.Label10)
        Me.TabControlPanel1.Controls.Add(Me.Label9)
        Me.TabControlPanel1.Controls.Add(Me.txPassword)
        Me.TabControlPanel1.Controls.Add(Me.txUsername)
        Me.TabControlPanel1.Controls.Add(Me.Label8)
        Me.TabControlPanel1.Controls.Add(Me.Label7)
        Me.TabControlPanel1.Controls.Add(Me.txDescription)
        Me.TabControlPanel1.Controls.Add(Me.chkDefault)
        Me.TabControlPanel1.Controls.Add(Me.Label6)
        Me.TabControlPanel1.Controls.Add(Me.Label5)
        Me.TabControlPanel1.Controls.Add(Me.Label4)
        Me.TabControlPanel1.Controls.Add(Me.Label3)
        Me.TabControlPanel1.Controls.Add(Me.Label2)
        Me.TabControlPanel1.Controls.Add(Me.Label1)
        Me.TabControlPanel1.Controls.Add(Me.btnSaveProfile)
        Me.TabControlPanel1.Controls.Add(Me.btnDeleteprofile)
        Me.TabControlPanel1.Controls.Add(Me.btnAddProfile)
        Me.TabControlPanel1.Controls.Add(Me.txZipPO)
        Me.TabControlPanel1.Controls.Add(Me.txAddress)
        Me.TabControlPanel1.Controls.Add(Me.txMiddleName)
        Me.TabControlPanel1.Controls.Add(Me.txLastName)
        Me.TabControlPanel1.Controls.Add(Me.txName)
        Me.TabControlPanel1.Controls.Add(Me.StraightLine2)
        Me.TabControlPanel1.Font = Nothing
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        '
        'txState
        '
        Me.txState.AccessibleDescription = Nothing
        Me.txState.AccessibleName = Nothing
        resources.ApplyResources(Me.txState, "txState")
        Me.txState.BackgroundImage = Nothing
        '
        '
        '
        Me.txState.Border.Class = "TextBoxBorder"
        Me.txState.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txState.ButtonCustom.DisplayPosition"))
        Me.txState.ButtonCustom.Image = Nothing
        Me.txState.ButtonCustom.Text = resources.GetString("txState.ButtonCustom.Text")
        Me.txState.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txState.ButtonCustom2.DisplayPosition"))
        Me.txState.ButtonCustom2.Image = Nothing
        Me.txState.ButtonCustom2.Text = resources.GetString("txState.ButtonCustom2.Text")
        Me.txState.Font = Nothing
        Me.txState.Name = "txState"
        '
        'txCountry
        '
        Me.txCountry.AccessibleDescription = Nothing
        Me.txCountry.AccessibleName = Nothing
        resources.ApplyResources(Me.txCountry, "txCountry")
        Me.txCountry.BackgroundImage = Nothing
        Me.txCountry.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txCountry.ButtonCustom.DisplayPosition"))
        Me.txCountry.ButtonCustom.Image = Nothing
        Me.txCountry.ButtonCustom.Text = resources.GetString("txCountry.ButtonCustom.Text")
        Me.txCountry.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txCountry.ButtonCustom2.DisplayPosition"))
        Me.txCountry.ButtonCustom2.Image = Nothing
        Me.txCountry.ButtonCustom2.Text = resources.GetString("txCountry.ButtonCustom2.Text")
        Me.txCountry.Font = Nothing
        Me.txCountry.Name = "txCountry"
        '
        'txProfileName
        '
        Me.txProfileName.AccessibleDescription = Nothing
        Me.txProfileName.AccessibleName = Nothing
        resources.ApplyResources(Me.txProfileName, "txProfileName")
        Me.txProfileName.BackgroundImage = Nothing
        '
        '
        '
        Me.txProfileName.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txProfileName.Border.BorderBottomWidth = 1
        Me.txProfileName.Border.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.txProfileName.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txProfileName.Border.BorderLeftWidth = 1
        Me.txProfileName.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txProfileName.Border.BorderRightWidth = 1
        Me.txProfileName.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txProfileName.Border.BorderTopWidth = 1
        Me.txProfileName.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txProfileName.ButtonCustom.DisplayPosition"))
        Me.txProfileName.ButtonCustom.Image = Nothing
        Me.txProfileName.ButtonCustom.Text = resources.GetString("txProfileName.ButtonCustom.Text")
        Me.txProfileName.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txProfileName.ButtonCustom2.DisplayPosition"))
        Me.txProfileName.ButtonCustom2.Image = Nothing
        Me.txProfileName.ButtonCustom2.Text = resources.GetString("txProfileName.ButtonCustom2.Text")
        Me.txProfileName.Font = Nothing
        Me.txProfileName.Name = "txProfileName"
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = Nothing
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = Nothing
        Me.Label12.Name = "Label12"
        '
        'txfax
        '
        Me.txfax.AccessibleDescription = Nothing
        Me.txfax.AccessibleName = Nothing
        resources.ApplyResources(Me.txfax, "txfax")
        Me.txfax.BackgroundImage = Nothing
        '
        '
        '
        Me.txfax.Border.Class = "TextBoxBorder"
        Me.txfax.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txfax.ButtonCustom.DisplayPosition"))
        Me.txfax.ButtonCustom.Image = Nothing
        Me.txfax.ButtonCustom.Text = resources.GetString("txfax.ButtonCustom.Text")
        Me.txfax.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txfax.ButtonCustom2.DisplayPosition"))
        Me.txfax.ButtonCustom2.Image = Nothing
        Me.txfax.ButtonCustom2.Text = resources.GetString("txfax.ButtonCustom2.Text")
        Me.txfax.Font = Nothing
        Me.txfax.Name = "txfax"
        '
        'txMobile
        '
        Me.txMobile.AccessibleDescription = Nothing
        Me.txMobile.AccessibleName = Nothing
        resources.ApplyResources(Me.txMobile, "txMobile")
        Me.txMobile.BackgroundImage = Nothing
        '
        '
        '
        Me.txMobile.Border.Class = "TextBoxBorder"
        Me.txMobile.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txMobile.ButtonCustom.DisplayPosition"))
        Me.txMobile.ButtonCustom.Image = Nothing
        Me.txMobile.ButtonCustom.Text = resources.GetString("txMobile.ButtonCustom.Text")
        Me.txMobile.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txMobile.ButtonCustom2.DisplayPosition"))
        Me.txMobile.ButtonCustom2.Image = Nothing
        Me.txMobile.ButtonCustom2.Text = resources.GetString("txMobile.ButtonCustom2.Text")
        Me.txMobile.Font = Nothing
        Me.txMobile.Name = "txMobile"
        '
        'txPhone
        '
        Me.txPhone.AccessibleDescription = Nothing
        Me.txPhone.AccessibleName = Nothing
        resources.ApplyResources(Me.txPhone, "txPhone")
        Me.txPhone.BackgroundImage = Nothing
        '
        '
        '
        Me.txPhone.Border.Class = "TextBoxBorder"
        Me.txPhone.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txPhone.ButtonCustom.DisplayPosition"))
        Me.txPhone.ButtonCustom.Image = Nothing
        Me.txPhone.ButtonCustom.Text = resources.GetString("txPhone.ButtonCustom.Text")
        Me.txPhone.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txPhone.ButtonCustom2.DisplayPosition"))
        Me.txPhone.ButtonCustom2.Image = Nothing
        Me.txPhone.ButtonCustom2.Text = resources.GetString("txPhone.ButtonCustom2.Text")
        Me.txPhone.Font = Nothing
        Me.txPhone.Name = "txPhone"
        '
        'txURL
        '
        Me.txURL.AccessibleDescription = Nothing
        Me.txURL.AccessibleName = Nothing
        resources.ApplyResources(Me.txURL, "txURL")
        Me.txURL.BackgroundImage = Nothing
        '
        '
        '
        Me.txURL.Border.Class = "TextBoxBorder"
        Me.txURL.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txURL.ButtonCustom.DisplayPosition"))
        Me.txURL.ButtonCustom.Image = Nothing
        Me.txURL.ButtonCustom.Text = resources.GetString("txURL.ButtonCustom.Text")
        Me.txURL.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txURL.ButtonCustom2.DisplayPosition"))
        Me.txURL.ButtonCustom2.Image = Nothing
        Me.txURL.ButtonCustom2.Text = resources.GetString("txURL.ButtonCustom2.Text")
        Me.txURL.Font = Nothing
        Me.txURL.Name = "txURL"
        '
        'txMail
        '
        Me.txMail.AccessibleDescription = Nothing
        Me.txMail.AccessibleName = Nothing
        resources.ApplyResources(Me.txMail, "txMail")
        Me.txMail.BackgroundImage = Nothing
        Me.txMail.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txMail.ButtonCustom.DisplayPosition"))
        Me.txMail.ButtonCustom.Image = Nothing
        Me.txMail.ButtonCustom.Text = resources.GetString("txMail.ButtonCustom.Text")
        Me.txMail.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txMail.ButtonCustom2.DisplayPosition"))
        Me.txMail.ButtonCustom2.Image = Nothing
        Me.txMail.ButtonCustom2.Text = resources.GetString("txMail.ButtonCustom2.Text")
        Me.txMail.Font = Nothing
        Me.txMail.Name = "txMail"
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
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = Nothing
        Me.Label11.Name = "Label11"
        '
        'txCity
        '
        Me.txCity.AccessibleDescription = Nothing
        Me.txCity.AccessibleName = Nothing
        resources.ApplyResources(Me.txCity, "txCity")
        Me.txCity.BackgroundImage = Nothing
        '
        '
        '
        Me.txCity.Border.Class = "TextBoxBorder"
        Me.txCity.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txCity.ButtonCustom.DisplayPosition"))
        Me.txCity.ButtonCustom.Image = Nothing
        Me.txCity.ButtonCustom.Text = resources.GetString("txCity.ButtonCustom.Text")
        Me.txCity.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txCity.ButtonCustom2.DisplayPosition"))
        Me.txCity.ButtonCustom2.Image = Nothing
        Me.txCity.ButtonCustom2.Text = resources.GetString("txCity.ButtonCustom2.Text")
        Me.txCity.Font = Nothing
        Me.txCity.Name = "txCity"
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = Nothing
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = Nothing
        Me.Label9.Name = "Label9"
        '
        'txPassword
        '
        Me.txPassword.AccessibleDescription = Nothing
        Me.txPassword.AccessibleName = Nothing
        resources.ApplyResources(Me.txPassword, "txPassword")
        Me.txPassword.BackgroundImage = Nothing
        '
        '
        '
        Me.txPassword.Border.Class = "TextBoxBorder"
        Me.txPassword.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txPassword.ButtonCustom.DisplayPosition"))
        Me.txPassword.ButtonCustom.Image = Nothing
        Me.txPassword.ButtonCustom.Text = resources.GetString("txPassword.ButtonCustom.Text")
        Me.txPassword.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txPassword.ButtonCustom2.DisplayPosition"))
        Me.txPassword.ButtonCustom2.Image = Nothing
        Me.txPassword.ButtonCustom2.Text = resources.GetString("txPassword.ButtonCustom2.Text")
        Me.txPassword.Font = Nothing
        Me.txPassword.Name = "txPassword"
        '
        'txUsername
        '
        Me.txUsername.AccessibleDescription = Nothing
        Me.txUsername.AccessibleName = Nothing
        resources.ApplyResources(Me.txUsername, "txUsername")
        Me.txUsername.BackgroundImage = Nothing
        '
        '
        '
        Me.txUsername.Border.Class = "TextBoxBorder"
        Me.txUsername.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txUsername.ButtonCustom.DisplayPosition"))
        Me.txUsername.ButtonCustom.Image = Nothing
        Me.txUsername.ButtonCustom.Text = resources.GetString("txUsername.ButtonCustom.Text")
        Me.txUsername.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txUsername.ButtonCustom2.DisplayPosition"))
        Me.txUsername.ButtonCustom2.Image = Nothing
        Me.txUsername.ButtonCustom2.Text = resources.GetString("txUsername.ButtonCustom2.Text")
        Me.txUsername.Font = Nothing
        Me.txUsername.Name = "txUsername"
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = Nothing
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'txDescription
        '
        Me.txDescription.AccessibleDescription = Nothing
        Me.txDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.txDescription, "txDescription")
        Me.txDescription.BackgroundImage = Nothing
        '
        '
        '
        Me.txDescription.Border.Class = "TextBoxBorder"
        Me.txDescription.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txDescription.ButtonCustom.DisplayPosition"))
        Me.txDescription.ButtonCustom.Image = Nothing
        Me.txDescription.ButtonCustom.Text = resources.GetString("txDescription.ButtonCustom.Text")
        Me.txDescription.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txDescription.ButtonCustom2.DisplayPosition"))
        Me.txDescription.ButtonCustom2.Image = Nothing
        Me.txDescription.ButtonCustom2.Text = resources.GetString("txDescription.ButtonCustom2.Text")
        Me.txDescription.Font = Nothing
        Me.txDescription.Name = "txDescription"
        '
        'chkDefault
        '
        Me.chkDefault.AccessibleDescription = Nothing
        Me.chkDefault.AccessibleName = Nothing
        resources.ApplyResources(Me.chkDefault, "chkDefault")
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.BackgroundImage = Nothing
        Me.chkDefault.Font = Nothing
        Me.chkDefault.Name = "chkDefault"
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
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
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
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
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
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'btnSaveProfile
        '
        Me.btnSaveProfile.AccessibleDescription = Nothing
        Me.btnSaveProfile.AccessibleName = Nothing
        Me.btnSaveProfile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnSaveProfile, "btnSaveProfile")
        Me.btnSaveProfile.Font = Nothing
        Me.btnSaveProfile.Name = "btnSaveProfile"
        '
        'btnDeleteprofile
        '
        Me.btnDeleteprofile.AccessibleDescription = Nothing
        Me.btnDeleteprofile.AccessibleName = Nothing
        Me.btnDeleteprofile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnDeleteprofile, "btnDeleteprofile")
        Me.btnDeleteprofile.Font = Nothing
        Me.btnDeleteprofile.Name = "btnDeleteprofile"
        '
        'btnAddProfile
        '
        Me.btnAddProfile.AccessibleDescription = Nothing
        Me.btnAddProfile.AccessibleName = Nothing
        Me.btnAddProfile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnAddProfile, "btnAddProfile")
        Me.btnAddProfile.Font = Nothing
        Me.btnAddProfile.Name = "btnAddProfile"
        '
        'txZipPO
        '
        Me.txZipPO.AccessibleDescription = Nothing
        Me.txZipPO.AccessibleName = Nothing
        resources.ApplyResources(Me.txZipPO, "txZipPO")
        Me.txZipPO.BackgroundImage = Nothing
        '
        '
        '
        Me.txZipPO.Border.Class = "TextBoxBorder"
        Me.txZipPO.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txZipPO.ButtonCustom.DisplayPosition"))
        Me.txZipPO.ButtonCustom.Image = Nothing
        Me.txZipPO.ButtonCustom.Text = resources.GetString("txZipPO.ButtonCustom.Text")
        Me.txZipPO.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txZipPO.ButtonCustom2.DisplayPosition"))
        Me.txZipPO.ButtonCustom2.Image = Nothing
        Me.txZipPO.ButtonCustom2.Text = resources.GetString("txZipPO.ButtonCustom2.Text")
        Me.txZipPO.Font = Nothing
        Me.txZipPO.Name = "txZipPO"
        '
        'txAddress
        '
        Me.txAddress.AccessibleDescription = Nothing
        Me.txAddress.AccessibleName = Nothing
        resources.ApplyResources(Me.txAddress, "txAddress")
        Me.txAddress.BackgroundImage = Nothing
        '
        '
        '
        Me.txAddress.Border.Class = "TextBoxBorder"
        Me.txAddress.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txAddress.ButtonCustom.DisplayPosition"))
        Me.txAddress.ButtonCustom.Image = Nothing
        Me.txAddress.ButtonCustom.Text = resources.GetString("txAddress.ButtonCustom.Text")
        Me.txAddress.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txAddress.ButtonCustom2.DisplayPosition"))
        Me.txAddress.ButtonCustom2.Image = Nothing
        Me.txAddress.ButtonCustom2.Text = resources.GetString("txAddress.ButtonCustom2.Text")
        Me.txAddress.Font = Nothing
        Me.txAddress.Name = "txAddress"
        '
        'txMiddleName
        '
        Me.txMiddleName.AccessibleDescription = Nothing
        Me.txMiddleName.AccessibleName = Nothing
        resources.ApplyResources(Me.txMiddleName, "txMiddleName")
        Me.txMiddleName.BackgroundImage = Nothing
        '
        '
        '
        Me.txMiddleName.Border.Class = "TextBoxBorder"
        Me.txMiddleName.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txMiddleName.ButtonCustom.DisplayPosition"))
        Me.txMiddleName.ButtonCustom.Image = Nothing
        Me.txMiddleName.ButtonCustom.Text = resources.GetString("txMiddleName.ButtonCustom.Text")
        Me.txMiddleName.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txMiddleName.ButtonCustom2.DisplayPosition"))
        Me.txMiddleName.ButtonCustom2.Image = Nothing
        Me.txMiddleName.ButtonCustom2.Text = resources.GetString("txMiddleName.ButtonCustom2.Text")
        Me.txMiddleName.Font = Nothing
        Me.txMiddleName.Name = "txMiddleName"
        '
        'txLastName
        '
        Me.txLastName.AccessibleDescription = Nothing
        Me.txLastName.AccessibleName = Nothing
        resources.ApplyResources(Me.txLastName, "txLastName")
        Me.txLastName.BackgroundImage = Nothing
        '
        '
        '
        Me.txLastName.Border.Class = "TextBoxBorder"
        Me.txLastName.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txLastName.ButtonCustom.DisplayPosition"))
        Me.txLastName.ButtonCustom.Image = Nothing
        Me.txLastName.ButtonCustom.Text = resources.GetString("txLastName.ButtonCustom.Text")
        Me.txLastName.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txLastName.ButtonCustom2.DisplayPosition"))
        Me.txLastName.ButtonCustom2.Image = Nothing
        Me.txLastName.ButtonCustom2.Text = resources.GetString("txLastName.ButtonCustom2.Text")
        Me.txLastName.Font = Nothing
        Me.txLastName.Name = "txLastName"
        '
        'txName
        '
        Me.txName.AccessibleDescription = Nothing
        Me.txName.AccessibleName = Nothing
        resources.ApplyResources(Me.txName, "txName")
        Me.txName.BackgroundImage = Nothing
        '
        '
        '
        Me.txName.Border.Class = "TextBoxBorder"
        Me.txName.ButtonCustom.DisplayPosition = CInt(resources.GetObject("txName.ButtonCustom.DisplayPosition"))
        Me.txName.ButtonCustom.Image = Nothing
        Me.txName.ButtonCustom.Text = resources.GetString("txName.ButtonCustom.Text")
        Me.txName.ButtonCustom2.DisplayPosition = CInt(resources.GetObject("txName.ButtonCustom2.DisplayPosition"))
        Me.txName.ButtonCustom2.Image = Nothing
        Me.txName.ButtonCustom2.Text = resources.GetString("txName.ButtonCustom2.Text")
        Me.txName.Font = Nothing
        Me.txName.Name = "txName"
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
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        resources.ApplyResources(Me.TabItem1, "TabItem1")
        '
        'ZoomSlider
        '
        resources.ApplyResources(Me.ZoomSlider, "ZoomSlider")
        Me.ZoomSlider.Maximum = 200
        Me.ZoomSlider.Name = "ZoomSlider"
        Me.ZoomSlider.Step = 5
        Me.ZoomSlider.Value = 100
        '
        'lstProfiles
        '
        Me.lstProfiles.AccessibleDescription = Nothing
        Me.lstProfiles.AccessibleName = Nothing
        resources.ApplyResources(Me.lstProfiles, "lstProfiles")
        Me.lstProfiles.BackgroundImage = Nothing
        '
        '
        '
        Me.lstProfiles.Border.Class = "ListViewBorder"
        Me.lstProfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colProfile})
        Me.lstProfiles.Font = Nothing
        Me.lstProfiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lstProfiles.MultiSelect = False
        Me.lstProfiles.Name = "lstProfiles"
        Me.lstProfiles.UseCompatibleStateImageBehavior = False
        Me.lstProfiles.View = System.Windows.Forms.View.Details
        '
        'colProfile
        '
        resources.ApplyResources(Me.colProfile, "colProfile")
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.uses
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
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
        'frmProfiles
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.lstProfiles)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProfiles"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ZoomSlider As DevComponents.DotNetBar.SliderItem
    Friend WithEvents btnAddProfile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txZipPO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txMiddleName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txLastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSaveProfile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDeleteprofile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txUsername As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txDescription As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkDefault As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StraightLine2 As Hydra.Microsoft.Samples.StraightLine
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txCity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txfax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txMobile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txURL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txMail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txProfileName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txCountry As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txState As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lstProfiles As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents colProfile As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StraightLine3 As Hydra.Microsoft.Samples.StraightLine
End Class
