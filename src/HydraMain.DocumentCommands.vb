' Declares the main ribbon form's file-menu and ribbon controls as WithEvents fields, so Handles
' clauses anywhere in this partial class can bind to their events.
Imports Hydra.Library.CommonFunctions
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports Hydra.Forms
Imports DevComponents.Editors
Imports Hydra.Library
Imports Hydra.Library.RuntimeMessageHandler
Imports Hydra.Library.ExceptionMessageBox
Imports Hydra.Library.CommonFunctions.Exceptions

Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Assigning a new control to any WithEvents field moves its Handles-bound handlers from the
    ''' old control to the new one, and assigning Nothing leaves them unbound.
    ''' </summary>
    Friend WithEvents buttonPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExportImportSettings As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Private, unlike its Friend neighbours, so code outside this class in the same assembly
    ''' cannot reach this button.
    ''' </summary>
    Private WithEvents btnDocument As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocumentProperties As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocumentSendMail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddToDesktop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents menuFileMRU As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents labelItem8 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents menuFileBottomContainer As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents buttonOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents buttonExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonTabItemGroup2 As DevComponents.DotNetBar.RibbonTabItemGroup
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem

End Class
