Imports DevComponents.DotNetBar, DevComponents.Editors
Partial Public Class HydraMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnViewHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnViewCache As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer39 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnHydraCleaner As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbBlocker As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer31 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents chkBlockAds As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chkBlockPopups As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chkPhish As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribDocument As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnFontSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLarge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLarger As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNormalFont As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSmaller As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSmallest As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoomIn As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoomOut As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom500 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom200 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom150 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom100 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom75 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnZoom50 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer32 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnViewSource As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocExplorer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ribFavorites As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddSiteToFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnmanageFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnImportIEFavorites As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFavoriteCategories As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUrlAliases As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ribbSidebars As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer16 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnCalculator As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCalendar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnConverter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTranslator As DevComponents.DotNetBar.ButtonItem
End Class
