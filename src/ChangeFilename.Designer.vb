<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeFilename
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangeFilename))
        Me.txt_new = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_old = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ErrorP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.msgChFilenameSetNewName = New System.Windows.Forms.Label()
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_new
        '
        Me.txt_new.AccessibleDescription = Nothing
        Me.txt_new.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_new, "txt_new")
        Me.txt_new.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_new, resources.GetString("txt_new.Error"))
        Me.txt_new.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_new, CType(resources.GetObject("txt_new.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_new, CType(resources.GetObject("txt_new.IconPadding"), Integer))
        Me.txt_new.Name = "txt_new"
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
        'txt_old
        '
        Me.txt_old.AccessibleDescription = Nothing
        Me.txt_old.AccessibleName = Nothing
        resources.ApplyResources(Me.txt_old, "txt_old")
        Me.txt_old.BackgroundImage = Nothing
        Me.ErrorP.SetError(Me.txt_old, resources.GetString("txt_old.Error"))
        Me.txt_old.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.txt_old, CType(resources.GetObject("txt_old.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.txt_old, CType(resources.GetObject("txt_old.IconPadding"), Integer))
        Me.txt_old.Name = "txt_old"
        Me.txt_old.ReadOnly = True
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
        'ButtonX1
        '
        Me.ButtonX1.AccessibleDescription = Nothing
        Me.ButtonX1.AccessibleName = Nothing
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ErrorP.SetError(Me.ButtonX1, resources.GetString("ButtonX1.Error"))
        Me.ButtonX1.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.ButtonX1, CType(resources.GetObject("ButtonX1.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.ButtonX1, CType(resources.GetObject("ButtonX1.IconPadding"), Integer))
        Me.ButtonX1.Name = "ButtonX1"
        '
        'msgChFilenameSetNewName
        '
        Me.msgChFilenameSetNewName.AccessibleDescription = Nothing
        Me.msgChFilenameSetNewName.AccessibleName = Nothing
        resources.ApplyResources(Me.msgChFilenameSetNewName, "msgChFilenameSetNewName")
        Me.ErrorP.SetError(Me.msgChFilenameSetNewName, resources.GetString("msgChFilenameSetNewName.Error"))
        Me.msgChFilenameSetNewName.Font = Nothing
        Me.ErrorP.SetIconAlignment(Me.msgChFilenameSetNewName, CType(resources.GetObject("msgChFilenameSetNewName.IconAlignment"), System.Windows.Forms.ErrorIconAlignment))
        Me.ErrorP.SetIconPadding(Me.msgChFilenameSetNewName, CType(resources.GetObject("msgChFilenameSetNewName.IconPadding"), Integer))
        Me.msgChFilenameSetNewName.Name = "msgChFilenameSetNewName"
        '
        'ChangeFilename
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.msgChFilenameSetNewName)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_old)
        Me.Controls.Add(Me.txt_new)
        Me.Controls.Add(Me.Label2)
        Me.Font = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangeFilename"
        CType(Me.ErrorP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_old As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_new As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ErrorP As System.Windows.Forms.ErrorProvider
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents msgChFilenameSetNewName As System.Windows.Forms.Label
End Class
