<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRSSCategories
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRSSCategories))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.HydraDBDataSet = New Hydra.HydraDBDataSet
        Me.FeedTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FeedTypesTableAdapter = New Hydra.HydraDBDataSetTableAdapters.FeedTypesTableAdapter
        Me.FeedTypesBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.FeedTypesBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton
        Me.dgCategories = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.FeedTypeIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.HydraDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeedTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FeedTypesBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FeedTypesBindingNavigator.SuspendLayout()
        CType(Me.dgCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HydraDBDataSet
        '
        Me.HydraDBDataSet.DataSetName = "HydraDBDataSet"
        Me.HydraDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'FeedTypesBindingSource
        '
        Me.FeedTypesBindingSource.DataMember = "FeedTypes"
        Me.FeedTypesBindingSource.DataSource = Me.HydraDBDataSet
        '
        'FeedTypesTableAdapter
        '
        Me.FeedTypesTableAdapter.ClearBeforeFill = True
        '
        'FeedTypesBindingNavigator
        '
        Me.FeedTypesBindingNavigator.AccessibleDescription = Nothing
        Me.FeedTypesBindingNavigator.AccessibleName = Nothing
        Me.FeedTypesBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        resources.ApplyResources(Me.FeedTypesBindingNavigator, "FeedTypesBindingNavigator")
        Me.FeedTypesBindingNavigator.BackgroundImage = Nothing
        Me.FeedTypesBindingNavigator.BindingSource = Me.FeedTypesBindingSource
        Me.FeedTypesBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.FeedTypesBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.FeedTypesBindingNavigator.Font = Nothing
        Me.FeedTypesBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.FeedTypesBindingNavigatorSaveItem})
        Me.FeedTypesBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.FeedTypesBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.FeedTypesBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.FeedTypesBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.FeedTypesBindingNavigator.Name = "FeedTypesBindingNavigator"
        Me.FeedTypesBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.AccessibleDescription = Nothing
        Me.BindingNavigatorAddNewItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorAddNewItem, "BindingNavigatorAddNewItem")
        Me.BindingNavigatorAddNewItem.BackgroundImage = Nothing
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.AccessibleDescription = Nothing
        Me.BindingNavigatorCountItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorCountItem, "BindingNavigatorCountItem")
        Me.BindingNavigatorCountItem.BackgroundImage = Nothing
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.AccessibleDescription = Nothing
        Me.BindingNavigatorDeleteItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorDeleteItem, "BindingNavigatorDeleteItem")
        Me.BindingNavigatorDeleteItem.BackgroundImage = Nothing
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.AccessibleDescription = Nothing
        Me.BindingNavigatorMoveFirstItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem, "BindingNavigatorMoveFirstItem")
        Me.BindingNavigatorMoveFirstItem.BackgroundImage = Nothing
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.AccessibleDescription = Nothing
        Me.BindingNavigatorMovePreviousItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem, "BindingNavigatorMovePreviousItem")
        Me.BindingNavigatorMovePreviousItem.BackgroundImage = Nothing
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.AccessibleDescription = Nothing
        Me.BindingNavigatorSeparator.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleDescription = Nothing
        resources.ApplyResources(Me.BindingNavigatorPositionItem, "BindingNavigatorPositionItem")
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.AccessibleDescription = Nothing
        Me.BindingNavigatorSeparator1.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.AccessibleDescription = Nothing
        Me.BindingNavigatorMoveNextItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem, "BindingNavigatorMoveNextItem")
        Me.BindingNavigatorMoveNextItem.BackgroundImage = Nothing
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.AccessibleDescription = Nothing
        Me.BindingNavigatorMoveLastItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem, "BindingNavigatorMoveLastItem")
        Me.BindingNavigatorMoveLastItem.BackgroundImage = Nothing
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.AccessibleDescription = Nothing
        Me.BindingNavigatorSeparator2.AccessibleName = Nothing
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        '
        'FeedTypesBindingNavigatorSaveItem
        '
        Me.FeedTypesBindingNavigatorSaveItem.AccessibleDescription = Nothing
        Me.FeedTypesBindingNavigatorSaveItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FeedTypesBindingNavigatorSaveItem, "FeedTypesBindingNavigatorSaveItem")
        Me.FeedTypesBindingNavigatorSaveItem.BackgroundImage = Nothing
        Me.FeedTypesBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FeedTypesBindingNavigatorSaveItem.Name = "FeedTypesBindingNavigatorSaveItem"
        '
        'dgCategories
        '
        Me.dgCategories.AccessibleDescription = Nothing
        Me.dgCategories.AccessibleName = Nothing
        resources.ApplyResources(Me.dgCategories, "dgCategories")
        Me.dgCategories.AutoGenerateColumns = False
        Me.dgCategories.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgCategories.BackgroundImage = Nothing
        Me.dgCategories.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCategories.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FeedTypeIDDataGridViewTextBoxColumn, Me.DescriptionDataGridViewTextBoxColumn})
        Me.dgCategories.DataSource = Me.FeedTypesBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgCategories.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgCategories.Font = Nothing
        Me.dgCategories.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgCategories.Name = "dgCategories"
        '
        'FeedTypeIDDataGridViewTextBoxColumn
        '
        Me.FeedTypeIDDataGridViewTextBoxColumn.DataPropertyName = "FeedTypeID"
        resources.ApplyResources(Me.FeedTypeIDDataGridViewTextBoxColumn, "FeedTypeIDDataGridViewTextBoxColumn")
        Me.FeedTypeIDDataGridViewTextBoxColumn.Name = "FeedTypeIDDataGridViewTextBoxColumn"
        '
        'DescriptionDataGridViewTextBoxColumn
        '
        Me.DescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionDataGridViewTextBoxColumn.DataPropertyName = "Description"
        resources.ApplyResources(Me.DescriptionDataGridViewTextBoxColumn, "DescriptionDataGridViewTextBoxColumn")
        Me.DescriptionDataGridViewTextBoxColumn.Name = "DescriptionDataGridViewTextBoxColumn"
        '
        'frmRSSCategories
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.dgCategories)
        Me.Controls.Add(Me.FeedTypesBindingNavigator)
        Me.Font = Nothing
        Me.Name = "frmRSSCategories"
        CType(Me.HydraDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeedTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FeedTypesBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FeedTypesBindingNavigator.ResumeLayout(False)
        Me.FeedTypesBindingNavigator.PerformLayout()
        CType(Me.dgCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HydraDBDataSet As Hydra.HydraDBDataSet
    Friend WithEvents FeedTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FeedTypesTableAdapter As Hydra.HydraDBDataSetTableAdapters.FeedTypesTableAdapter
    Friend WithEvents FeedTypesBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FeedTypesBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgCategories As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents FeedTypeIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
