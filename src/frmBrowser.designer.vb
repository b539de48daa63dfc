Partial Class frmBrowser
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents InfoBar1 As Hydra.InfoBar
    Friend WithEvents wb As Hydra.exBrowser
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents bEditPopup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bCut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bPaste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bSelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnusername As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPassword As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentlastName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMiddleName As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddress As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentPOBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentCity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentState As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnIdentCountry As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar2 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ContextMenuStrip As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuPage1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToNewtab As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToDesktopContext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendToMailrecipientAsLinkShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddToFavoritesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSetAsHomepage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveAsShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveAllImagesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnsaveAsImageShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreviewShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPageSourceShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPropertiesShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLeftToRightShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRightToLeftShortcut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLink1 As DevComponents.DotNetBar.ButtonItem
End Class
