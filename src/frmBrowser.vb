' Declares, as fields of a form built on the DotNetBar Office 2007 styled window, the button items
' used for its menus and shortcuts, plus a save and an open file dialog. No method runs here, and
' each field starts as Nothing. Because every field is WithEvents, assigning an object attaches
' any method whose Handles clause names that field, and reassigning detaches that method from the
' old object. Option Explicit On makes every variable need a declaration, and Option Infer Off
' stops local variable types being inferred from their initial values.
Option Explicit On
Option Infer Off

Imports System.Windows.Forms

Imports DevComponents.DotNetBar
Imports ChilkatDotNet2


Partial Public Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Menu Items"
	'MENU ITEM DECLARATIONS




    Friend WithEvents btnOpenlinkInNewTabShortcut As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these items, so replacing
    ''' one moves its Handles-bound events to the new object.
    ''' </summary>
    Friend WithEvents btnCopyLinkShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLinkPropertiesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendLinkToMailShortcut As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' mnuImage1 is typed as a ButtonItem like the fields around it.
    ''' </summary>
    Friend WithEvents mnuImage1 As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents btnCopyImageshortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnImagePropertiesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnViewImageInNewTab As DevComponents.DotNetBar.ButtonItem


    Friend WithEvents mnuBack1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuForward1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRefresh1 As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents mnuCopy1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuPaste1 As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents ElemToolStripMenuItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tsmAddToModule1 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These popup items are plain fields, so any grouping among them comes from wherever they are
    ''' built, not from this declaration order.
    ''' </summary>
    Friend WithEvents mnuPopupBlocker As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTemporarilyAllowPopups As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAllowPopupsForThisSiteShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShowInfoBarShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMorePopupSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMakeLink As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Unlike the other fields, these two dialogs are standard Windows Forms types rather than
    ''' DotNetBar items.
    ''' </summary>
    Friend WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnPhone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentFax As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentMobile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPopupBookmarklets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddToBookmarklets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddPageToPresets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPopupController As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
 

    Friend WithEvents btnCloseInfoBar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddLinkToFavorites As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents powSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWebSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnImageSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnVideoSearch As DevComponents.DotNetBar.ButtonItem
#End Region

End Class
