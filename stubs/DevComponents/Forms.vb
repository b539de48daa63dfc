' Stand-in for DevComponents DotNetBar (WinForms toolkit): its Office-styled forms. Hydra uses no member
' of their own, so they are plain Windows Forms.
Namespace DevComponents.DotNetBar

    Public Class Office2007Form
        Inherits Form
    End Class

    Public Class Office2007RibbonForm
        Inherits Office2007Form
    End Class

End Namespace
