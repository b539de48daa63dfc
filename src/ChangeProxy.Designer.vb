<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeProxy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeProxy))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txt_port = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_proxy = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ErrorP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.msgProxyDoesntWork = New System.Windows.Forms.Label
        Me.msgDefaultProxyPort = New System.Windows.Forms.Label
        Me.msgWritwProxyURL = New System.Windows.Forms.Label
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.CheckBox1, resources.GetString("CheckBox1.Error"))
        Me.CheckBox1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.CheckBox1, CType(resources.GetObject("CheckBox1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.CheckBox1, CType(resources.GetObject("CheckBox1.IconPadding"), Integer))
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.Button1, resources.GetString("Button1.Error"))
        Me.Button1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Button1, CType(resources.GetObject("Button1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Button1, CType(resources.GetObject("Button1.IconPadding"), Integer))
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txt_port
        '
        Me.txt_port.AccessibleDescription = Nothing
        Me.txt_port.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_port, "txt_port")
        Me.txt_port.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_port, resources.GetString("txt_port.Error"))
        Me.txt_port.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_port, CType(resources.GetObject("txt_port.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_port, CType(resources.GetObject("txt_port.IconPadding"), Integer))
        Me.txt_port.Name = "txt_port"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.ErrorP.SetError(Me.Label2, resources.GetString("Label2.Error"))
        Me.Label2.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label2, CType(resources.GetObject("Label2.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label2, CType(resources.GetObject("Label2.IconPadding"), Integer))
        Me.Label2.Name = "Label2"
        '
        'txt_proxy
        '
        Me.txt_proxy.AccessibleDescription = Nothing
        Me.txt_proxy.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_proxy, "txt_proxy")
        Me.txt_proxy.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_proxy, resources.GetString("txt_proxy.Error"))
        Me.txt_proxy.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_proxy, CType(resources.GetObject("txt_proxy.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_proxy, CType(resources.GetObject("txt_proxy.IconPadding"), Integer))
        Me.txt_proxy.Name = "txt_proxy"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.ErrorP.SetError(Me.Label1, resources.GetString("Label1.Error"))
        Me.Label1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.Label1, CType(resources.GetObject("Label1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.Label1, CType(resources.GetObject("Label1.IconPadding"), Integer))
        Me.Label1.Name = "Label1"
        '
        'ErrorP
        '
        Me.ErrorP.ContainerControl = Me
        resources.ApplyResources(Me.ErrorP, "ErrorP")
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
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.msgProxyDoesntWork)
        Me.PanelEx1.Controls.Add(Me.msgDefaultProxyPort)
        Me.PanelEx1.Controls.Add(Me.msgWritwProxyURL)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.txt_proxy)
        Me.PanelEx1.Controls.Add(Me.CheckBox1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.txt_port)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
        Me.ErrorP.SetError(Me.PanelEx1, resources.GetString("PanelEx1.Error"))
        Me.PanelEx1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.PanelEx1, CType(resources.GetObject("PanelEx1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.PanelEx1, CType(resources.GetObject("PanelEx1.IconPadding"), Integer))
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        '
        'msgProxyDoesntWork
        '
        Me.msgProxyDoesntWork.AccessibleDescription = Nothing
        Me.msgProxyDoesntWork.AccessibleName = Nothing
        resources.ApplyResources(Me.msgProxyDoesntWork, "msgProxyDoesntWork")
        Me.ErrorP.SetError(Me.msgProxyDoesntWork, resources.GetString("msgProxyDoesntWork.Error"))
        Me.msgProxyDoesntWork.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.msgProxyDoesntWork, CType(resources.GetObject("msgProxyDoesntWork.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.msgProxyDoesntWork, CType(resources.GetObject("msgProxyDoesntWork.IconPadding"), Integer))
        Me.msgProxyDoesntWork.Name = "msgProxyDoesntWork"
        '
        'msgDefaultProxyPort
        '
        Me.msgDefaultProxyPort.AccessibleDescription = Nothing
        Me.msgDefaultProxyPort.AccessibleName = Nothing
        resources.ApplyResources(Me.msgDefaultProxyPort, "msgDefaultProxyPort")
        Me.ErrorP.SetError(Me.msgDefaultProxyPort, resources.GetString("msgDefaultProxyPort.Error"))
        Me.msgDefaultProxyPort.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.msgDefaultProxyPort, CType(resources.GetObject("msgDefaultProxyPort.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.msgDefaultProxyPort, CType(resources.GetObject("msgDefaultProxyPort.IconPadding"), Integer))
        Me.msgDefaultProxyPort.Name = "msgDefaultProxyPort"
        '
        'msgWritwProxyURL
        '
        Me.msgWritwProxyURL.AccessibleDescription = Nothing
        Me.msgWritwProxyURL.AccessibleName = Nothing
        resources.ApplyResources(Me.msgWritwProxyURL, "msgWritwProxyURL")
        Me.ErrorP.SetError(Me.msgWritwProxyURL, resources.GetString("msgWritwProxyURL.Error"))
        Me.msgWritwProxyURL.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.msgWritwProxyURL, CType(resources.GetObject("msgWritwProxyURL.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.msgWritwProxyURL, CType(resources.GetObject("msgWritwProxyURL.IconPadding"), Integer))
        Me.msgWritwProxyURL.Name = "msgWritwProxyURL"
        '
        'ChangeProxy
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeProxy"
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txt_port As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_proxy As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorP As System.Windows.Forms.ErrorProvider
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents msgProxyDoesntWork As System.Windows.Forms.Label
    Friend WithEvents msgDefaultProxyPort As System.Windows.Forms.Label
    Friend WithEvents msgWritwProxyURL As System.Windows.Forms.Label
End Class
