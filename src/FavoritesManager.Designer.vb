<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavoritesManager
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
    Friend WithEvents lstFavorites As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents btnNewFavorite As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemoveFavorite As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cbCategories As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cbGroups As DevComponents.DotNetBar.Controls.ComboBoxEx
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FavoritesManager))
        Me.lstFavorites = New DevComponents.DotNetBar.Controls.ListViewEx
        Me.colUrl = New System.Windows.Forms.ColumnHeader
        Me.colTitle = New System.Windows.Forms.ColumnHeader
        Me.colAlias = New System.Windows.Forms.ColumnHeader
        Me.colDate = New System.Windows.Forms.ColumnHeader
        Me.btnNewFavorite = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.btnRemoveFavorite = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.cbCategories = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cbGroups = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.txUrl = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txTitle = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txAlias = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.StraightLine1 = New Microsoft.Samples.StraightLine
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.StraightLine3 = New Microsoft.Samples.StraightLine
        Me.StraightLine2 = New Microsoft.Samples.StraightLine
        Me.msgFavoritesManagerSaveChanges = New System.Windows.Forms.Label
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstFavorites
        '
        Me.lstFavorites.AccessibleDescription = Nothing
        Me.lstFavorites.AccessibleName = Nothing
        resources.ApplyResources(Me.lstFavorites, "lstFavorites")
        Me.lstFavorites.BackgroundImage = Nothing
        '
        '
        '
        Me.lstFavorites.Border.Class = "ListViewBorder"
        Me.lstFavorites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colUrl, Me.colTitle, Me.colAlias, Me.colDate})
        Me.lstFavorites.Font = Nothing
        Me.lstFavorites.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lstFavorites.MultiSelect = False
        Me.lstFavorites.Name = "lstFavorites"
        Me.lstFavorites.UseCompatibleStateImageBehavior = False
        Me.lstFavorites.View = System.Windows.Forms.View.Details
        '
        'colUrl
        '
        resources.ApplyResources(Me.colUrl, "colUrl")
        '
        'colTitle
        '
        resources.ApplyResources(Me.colTitle, "colTitle")
        '
        'colAlias
        '
        resources.ApplyResources(Me.colAlias, "colAlias")
        '
        'colDate
        '
        resources.ApplyResources(Me.colDate, "colDate")
        '
        'btnNewFavorite
        '
        Me.btnNewFavorite.AccessibleDescription = Nothing
        Me.btnNewFavorite.AccessibleName = Nothing
        Me.btnNewFavorite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnNewFavorite, "btnNewFavorite")
        Me.btnNewFavorite.Font = Nothing
        Me.btnNewFavorite.Name = "btnNewFavorite"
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
        'btnRemoveFavorite
        '
        Me.btnRemoveFavorite.AccessibleDescription = Nothing
        Me.btnRemoveFavorite.AccessibleName = Nothing
        Me.btnRemoveFavorite.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.btnRemoveFavorite, "btnRemoveFavorite")
        Me.btnRemoveFavorite.Font = Nothing
        Me.btnRemoveFavorite.Name = "btnRemoveFavorite"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleDescription = Nothing
        Me.ButtonX4.AccessibleName = Nothing
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX4, "ButtonX4")
        Me.ButtonX4.Font = Nothing
        Me.ButtonX4.Name = "ButtonX4"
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
        'cbGroups
        '
        Me.cbGroups.AccessibleDescription = Nothing
        Me.cbGroups.AccessibleName = Nothing
        resources.ApplyResources(Me.cbGroups, "cbGroups")
        Me.cbGroups.BackgroundImage = Nothing
        Me.cbGroups.DisplayMember = "Text"
        Me.cbGroups.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbGroups.Font = Nothing
        Me.cbGroups.FormattingEnabled = True
        Me.cbGroups.Name = "cbGroups"
        '
        'txUrl
        '
        Me.txUrl.AccessibleDescription = Nothing
        Me.txUrl.AccessibleName = Nothing
        resources.ApplyResources(Me.txUrl, "txUrl")
        Me.txUrl.BackgroundImage = Nothing
        '
        '
        '
        Me.txUrl.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txUrl.ButtonCustom.DisplayPosition = CType(resources.GetObject("txUrl.ButtonCustom.DisplayPosition"), Integer)
        Me.txUrl.ButtonCustom.Image = Nothing
        Me.txUrl.ButtonCustom.Text = resources.GetString("txUrl.ButtonCustom.Text")
        '
        '
        '
        Me.txUrl.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txUrl.ButtonCustom2.DisplayPosition"), Integer)
        Me.txUrl.ButtonCustom2.Image = Nothing
        Me.txUrl.ButtonCustom2.Text = resources.GetString("txUrl.ButtonCustom2.Text")
        Me.txUrl.Font = Nothing
        Me.txUrl.Name = "txUrl"
        '
        'txTitle
        '
        Me.txTitle.AccessibleDescription = Nothing
        Me.txTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.txTitle, "txTitle")
        Me.txTitle.BackgroundImage = Nothing
        '
        '
        '
        Me.txTitle.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txTitle.ButtonCustom.DisplayPosition = CType(resources.GetObject("txTitle.ButtonCustom.DisplayPosition"), Integer)
        Me.txTitle.ButtonCustom.Image = Nothing
        Me.txTitle.ButtonCustom.Text = resources.GetString("txTitle.ButtonCustom.Text")
        '
        '
        '
        Me.txTitle.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txTitle.ButtonCustom2.DisplayPosition"), Integer)
        Me.txTitle.ButtonCustom2.Image = Nothing
        Me.txTitle.ButtonCustom2.Text = resources.GetString("txTitle.ButtonCustom2.Text")
        Me.txTitle.Font = Nothing
        Me.txTitle.Name = "txTitle"
        '
        'txAlias
        '
        Me.txAlias.AccessibleDescription = Nothing
        Me.txAlias.AccessibleName = Nothing
        resources.ApplyResources(Me.txAlias, "txAlias")
        Me.txAlias.BackgroundImage = Nothing
        '
        '
        '
        Me.txAlias.Border.Class = "TextBoxBorder"
        '
        '
        '
        Me.txAlias.ButtonCustom.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom.Image = Nothing
        Me.txAlias.ButtonCustom.Text = resources.GetString("txAlias.ButtonCustom.Text")
        '
        '
        '
        Me.txAlias.ButtonCustom2.DisplayPosition = CType(resources.GetObject("txAlias.ButtonCustom2.DisplayPosition"), Integer)
        Me.txAlias.ButtonCustom2.Image = Nothing
        Me.txAlias.ButtonCustom2.Text = resources.GetString("txAlias.ButtonCustom2.Text")
        Me.txAlias.Font = Nothing
        Me.txAlias.Name = "txAlias"
        '
        'PanelEx1
        '
        Me.PanelEx1.AccessibleDescription = Nothing
        Me.PanelEx1.AccessibleName = Nothing
        resources.ApplyResources(Me.PanelEx1, "PanelEx1")
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.StraightLine1)
        Me.PanelEx1.Controls.Add(Me.btnRemoveFavorite)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.lstFavorites)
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
        'StraightLine1
        '
        Me.StraightLine1.AccessibleDescription = Nothing
        Me.StraightLine1.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine1, "StraightLine1")
        Me.StraightLine1.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine1.BackgroundImage = Nothing
        Me.StraightLine1.Font = Nothing
        Me.StraightLine1.ForeColor = System.Drawing.Color.SteelBlue
        Me.StraightLine1.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine1.Name = "StraightLine1"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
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
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'StraightLine3
        '
        Me.StraightLine3.AccessibleDescription = Nothing
        Me.StraightLine3.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine3, "StraightLine3")
        Me.StraightLine3.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine3.BackgroundImage = Nothing
        Me.StraightLine3.Font = Nothing
        Me.StraightLine3.ForeColor = System.Drawing.Color.SteelBlue
        Me.StraightLine3.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine3.Name = "StraightLine3"
        '
        'StraightLine2
        '
        Me.StraightLine2.AccessibleDescription = Nothing
        Me.StraightLine2.AccessibleName = Nothing
        resources.ApplyResources(Me.StraightLine2, "StraightLine2")
        Me.StraightLine2.BackColor = System.Drawing.Color.Transparent
        Me.StraightLine2.BackgroundImage = Nothing
        Me.StraightLine2.Font = Nothing
        Me.StraightLine2.ForeColor = System.Drawing.Color.SteelBlue
        Me.StraightLine2.LineType = Microsoft.Samples.StraightLineTypes.Horizontal
        Me.StraightLine2.Name = "StraightLine2"
        '
        'msgFavoritesManagerSaveChanges
        '
        Me.msgFavoritesManagerSaveChanges.AccessibleDescription = Nothing
        Me.msgFavoritesManagerSaveChanges.AccessibleName = Nothing
        resources.ApplyResources(Me.msgFavoritesManagerSaveChanges, "msgFavoritesManagerSaveChanges")
        Me.msgFavoritesManagerSaveChanges.Font = Nothing
        Me.msgFavoritesManagerSaveChanges.Name = "msgFavoritesManagerSaveChanges"
        '
        'FavoritesManager
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgFavoritesManagerSaveChanges)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StraightLine3)
        Me.Controls.Add(Me.StraightLine2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.txAlias)
        Me.Controls.Add(Me.txTitle)
        Me.Controls.Add(Me.txUrl)
        Me.Controls.Add(Me.cbGroups)
        Me.Controls.Add(Me.cbCategories)
        Me.Controls.Add(Me.ButtonX4)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.btnNewFavorite)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FavoritesManager"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txUrl As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txAlias As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents StraightLine1 As Microsoft.Samples.StraightLine
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StraightLine2 As Microsoft.Samples.StraightLine
    Friend WithEvents StraightLine3 As Microsoft.Samples.StraightLine
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents colUrl As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlias As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents msgFavoritesManagerSaveChanges As System.Windows.Forms.Label
End Class
